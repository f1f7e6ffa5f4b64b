Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' 参照していないアセンブリ(Number.UI.dll、Nen.BusinessLogic30.dll など)のクラスを名前で作り、メソッドを名前で呼ぶ。
''' アセンブリは PathInfo.GetUIAssemblyPath(False) のフォルダから読む。
''' </summary>
Public Class InstanceUtil

    ''' <summary>
    ''' assemblyName のアセンブリから、名前(名前空間なし)が className のクラスを args を引数に作る。
    ''' そのクラスがなければ Nothing。アセンブリが読めなければ例外。
    ''' </summary>
    Public Shared Function CreateInstance(ByVal assemblyName As String, ByVal className As String, Optional ByVal args As Object() = Nothing) As Object
        ' The file is looked for in the GetUIAssemblyPath(False) folder; a missing or unreadable
        ' file makes LoadFrom throw.
        Dim asm As Assembly = Assembly.LoadFrom(Path.Combine(PathInfo.GetUIAssemblyPath(False), assemblyName))
        ' Types are compared by their simple name, case-sensitively, so when two namespaces hold
        ' the same name the first type in GetTypes order wins.
        For Each t As Type In asm.GetTypes()
            If t.Name = className Then
                ' Nothing for args selects the parameterless constructor; otherwise a constructor
                ' matching the argument types is chosen.
                Return Activator.CreateInstance(t, args)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' instance の Public メソッド methodName を args で呼び、その戻り値を返す。
    ''' 呼んだメソッドの例外はそのまま投げる。
    ''' </summary>
    Public Shared Function ExcuteInstanceMethod(ByVal instance As Object, ByVal methodName As String, ByVal ParamArray args As Object()) As Object
        Try
            ' Static is included so a Shared method can also be called through the instance.
            Return instance.GetType().InvokeMember(methodName, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static, Nothing, instance, args)
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            ' Not reached after Throw(); it only closes this path of the function.
            Throw
        End Try
    End Function

End Class
