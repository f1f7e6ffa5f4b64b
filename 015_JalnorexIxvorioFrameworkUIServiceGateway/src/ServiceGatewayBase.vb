''' <summary>
''' Base class of every service gateway. A screen calls a method of a gateway, and the gateway
''' hands the call on to the business logic class of the same name through Invoke.
''' </summary>
''' <remarks>
''' The business logic class is found by the names: the gateway
''' <c>Jalnorex.Ixvorio.Nky.UI.ServiceGateway.XxxGW</c> calls
''' <c>Jalnorex.Ixvorio.Nky.BusinessLogic.Xxx</c>, and the framework's own
''' <c>Jalnorex.Ixvorio.Framework.UI.ServiceGateway.FwkXxxGW</c> calls
''' <c>Jalnorex.Ixvorio.Framework.BusinessLogic.FwkXxx</c>. The class lives in the assembly named
''' like its namespace without the dots (JalnorexIxvorioNkyBusinessLogic,
''' JalnorexIxvorioFrameworkBusinessLogic), next to the program.
''' </remarks>
<ClassVersion("1.0.0")>
Public MustInherit Class ServiceGatewayBase

    Private Const GatewayNamespacePart As String = ".UI.ServiceGateway"
    Private Const LogicNamespacePart As String = ".BusinessLogic"
    Private Const GatewaySuffix As String = "GW"

    ''' <summary>
    ''' Calls the method <paramref name="methodName"/> of the business logic class with the user
    ''' context followed by <paramref name="args"/>, and returns its result.
    ''' </summary>
    ''' <param name="userContext">user context, the first argument of every business logic method</param>
    ''' <param name="methodName">name of the business logic method</param>
    ''' <param name="args">the remaining arguments</param>
    ''' <returns>the result of the business logic method (Nothing for a Sub)</returns>
    ''' <remarks>An exception thrown by the business logic reaches the caller as it was thrown.</remarks>
    Protected Function Invoke(ByVal userContext As UserContextData, ByVal methodName As String, ByVal ParamArray args() As Object) As Object
        If args Is Nothing Then
            args = New Object() {}
        End If

        Dim logicType As Type = FindLogicType(Me.GetType())

        Dim callArgs(args.Length) As Object
        callArgs(0) = userContext
        Array.Copy(args, 0, callArgs, 1, args.Length)

        Dim method As MethodInfo = Nothing
        Dim invokeArgs() As Object = Nothing
        If Not SelectMethod(logicType, methodName, callArgs, method, invokeArgs) Then
            Throw New MissingMethodException(String.Format( _
                "The business logic class {0} has no public method {1} that takes ({2}) (called from {3}).{4}", _
                logicType.FullName, methodName, String.Join(", ", callArgs.Select(Function(a) If(a Is Nothing, "Nothing", a.GetType().Name))), _
                Me.GetType().FullName, DescribeOverloads(logicType, methodName)))
        End If

        Dim logic As Object = Nothing
        If Not method.IsStatic Then
            logic = Activator.CreateInstance(logicType)
        End If

        Dim result As Object
        Try
            result = method.Invoke(logic, invokeArgs)
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Throw
        End Try

        ' ByRef parameters hand their new values back to the array the gateway passed.
        Dim parameters() As ParameterInfo = method.GetParameters()
        For i As Integer = 1 To System.Math.Min(parameters.Length, callArgs.Length) - 1
            If parameters(i).ParameterType.IsByRef AndAlso Not IsParamArray(parameters(i)) Then
                args(i - 1) = invokeArgs(i)
            End If
        Next

        Return result
    End Function

#Region "finding the business logic class"

    ''' <summary>
    ''' Full name of the business logic class that belongs to a gateway class.
    ''' </summary>
    Friend Shared Function GetLogicTypeName(ByVal gatewayType As Type) As String
        Dim ns As String = gatewayType.Namespace
        Dim name As String = gatewayType.Name
        If ns Is Nothing OrElse Not ns.EndsWith(GatewayNamespacePart, StringComparison.Ordinal) _
            OrElse Not name.EndsWith(GatewaySuffix, StringComparison.Ordinal) Then
            Throw New TypeLoadException(String.Format( _
                "The gateway class {0} is not named like <namespace>.UI.ServiceGateway.<name>GW, so no business logic class can be derived from it.", _
                gatewayType.FullName))
        End If
        Dim logicNamespace As String = ns.Substring(0, ns.Length - GatewayNamespacePart.Length) & LogicNamespacePart
        Return logicNamespace & "." & name.Substring(0, name.Length - GatewaySuffix.Length)
    End Function

    Private Shared Function FindLogicType(ByVal gatewayType As Type) As Type
        Dim fullName As String = GetLogicTypeName(gatewayType)
        Dim logicNamespace As String = fullName.Substring(0, fullName.LastIndexOf("."c))
        Dim assemblyName As String = logicNamespace.Replace(".", String.Empty)

        ' An assembly that is already loaded (by a reference or an earlier call) is used as it is.
        For Each loaded As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            If String.Equals(loaded.GetName().Name, assemblyName, StringComparison.OrdinalIgnoreCase) Then
                Dim t As Type = loaded.GetType(fullName, False, True)
                If t IsNot Nothing Then
                    Return t
                End If
            End If
        Next

        Dim asm As Assembly = LoadLogicAssembly(assemblyName, gatewayType)
        If asm Is Nothing Then
            Throw New TypeLoadException(String.Format( _
                "The business logic class {0} for the gateway {1} cannot be found: its assembly {2}.dll is not next to the program.", _
                fullName, gatewayType.FullName, assemblyName))
        End If

        Dim logicType As Type = asm.GetType(fullName, False, True)
        If logicType Is Nothing Then
            Throw New TypeLoadException(String.Format( _
                "The business logic class {0} for the gateway {1} does not exist in {2}.", _
                fullName, gatewayType.FullName, asm.GetName().Name))
        End If
        Return logicType
    End Function

    Private Shared Function LoadLogicAssembly(ByVal assemblyName As String, ByVal gatewayType As Type) As Assembly
        Try
            Return Assembly.Load(New AssemblyName(assemblyName))
        Catch ex As IO.FileNotFoundException
        End Try

        Dim folders As New List(Of String)
        folders.Add(AppDomain.CurrentDomain.BaseDirectory)
        If Not String.IsNullOrEmpty(gatewayType.Assembly.Location) Then
            folders.Add(IO.Path.GetDirectoryName(gatewayType.Assembly.Location))
        End If
        folders.Add(IO.Path.GetDirectoryName(GetType(ServiceGatewayBase).Assembly.Location))
        For Each folder As String In folders
            If String.IsNullOrEmpty(folder) Then
                Continue For
            End If
            Dim file As String = IO.Path.Combine(folder, assemblyName & ".dll")
            If IO.File.Exists(file) Then
                Return Assembly.LoadFrom(file)
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "choosing the method and its arguments"

    ''' <summary>
    ''' Chooses the public method named <paramref name="methodName"/> whose parameters take
    ''' <paramref name="callArgs"/>; a method that takes every argument as it is wins over one
    ''' that needs a conversion.
    ''' </summary>
    Private Shared Function SelectMethod(ByVal logicType As Type, ByVal methodName As String, ByVal callArgs() As Object, _
                                         ByRef method As MethodInfo, ByRef invokeArgs() As Object) As Boolean
        Dim bestCost As Integer = Integer.MaxValue
        For Each candidate As MethodInfo In logicType.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static)
            If Not String.Equals(candidate.Name, methodName, StringComparison.OrdinalIgnoreCase) Then
                Continue For
            End If
            Dim prepared() As Object = Nothing
            Dim cost As Integer = PrepareArguments(candidate.GetParameters(), callArgs, prepared)
            If cost >= 0 AndAlso cost < bestCost Then
                bestCost = cost
                method = candidate
                invokeArgs = prepared
            End If
        Next
        Return method IsNot Nothing
    End Function

    ''' <summary>
    ''' Builds the argument array for one method; returns the number of arguments that needed a
    ''' conversion, or -1 when the method cannot take the arguments.
    ''' </summary>
    Private Shared Function PrepareArguments(ByVal parameters() As ParameterInfo, ByVal callArgs() As Object, ByRef prepared() As Object) As Integer
        Dim hasParamArray As Boolean = parameters.Length > 0 AndAlso IsParamArray(parameters(parameters.Length - 1))
        Dim fixedCount As Integer = If(hasParamArray, parameters.Length - 1, parameters.Length)

        If callArgs.Length > fixedCount AndAlso Not hasParamArray Then
            Return -1
        End If

        Dim cost As Integer = 0
        prepared = New Object(parameters.Length - 1) {}
        For i As Integer = 0 To fixedCount - 1
            If i < callArgs.Length Then
                Dim converted As Object = Nothing
                Dim c As Integer = ConvertArgument(callArgs(i), parameters(i).ParameterType, converted)
                If c < 0 Then
                    Return -1
                End If
                cost += c
                prepared(i) = converted
            ElseIf parameters(i).IsOptional Then
                prepared(i) = If(parameters(i).DefaultValue Is DBNull.Value, Nothing, parameters(i).DefaultValue)
            Else
                Return -1
            End If
        Next

        If hasParamArray Then
            Dim elementType As Type = parameters(fixedCount).ParameterType.GetElementType()
            Dim restCount As Integer = System.Math.Max(0, callArgs.Length - fixedCount)
            Dim rest As Array = Array.CreateInstance(elementType, restCount)
            For i As Integer = 0 To restCount - 1
                Dim converted As Object = Nothing
                Dim c As Integer = ConvertArgument(callArgs(fixedCount + i), elementType, converted)
                If c < 0 Then
                    Return -1
                End If
                cost += c
                rest.SetValue(converted, i)
            Next
            prepared(fixedCount) = rest
        End If
        Return cost
    End Function

    ''' <summary>
    ''' Converts one argument to a parameter type: 0 = taken as it is, 1 = converted, -1 = not possible.
    ''' </summary>
    Private Shared Function ConvertArgument(ByVal value As Object, ByVal parameterType As Type, ByRef converted As Object) As Integer
        Dim targetType As Type = If(parameterType.IsByRef, parameterType.GetElementType(), parameterType)

        If value Is Nothing Then
            ' Nothing becomes the empty value of a value type, as in Visual Basic.
            converted = If(targetType.IsValueType AndAlso Nullable.GetUnderlyingType(targetType) Is Nothing, Activator.CreateInstance(targetType), Nothing)
            Return 0
        End If

        If targetType.IsInstanceOfType(value) Then
            converted = value
            Return 0
        End If

        If value Is DBNull.Value Then
            If targetType.IsValueType AndAlso Nullable.GetUnderlyingType(targetType) Is Nothing Then
                Return -1
            End If
            converted = Nothing
            Return 1
        End If

        Dim underlying As Type = If(Nullable.GetUnderlyingType(targetType), targetType)
        Try
            If underlying.IsEnum Then
                If TypeOf value Is String Then
                    converted = [Enum].Parse(underlying, CStr(value), True)
                Else
                    converted = [Enum].ToObject(underlying, value)
                End If
                Return 1
            End If
            If TypeOf value Is IConvertible AndAlso (underlying.IsPrimitive OrElse underlying Is GetType(String) _
                OrElse underlying Is GetType(Decimal) OrElse underlying Is GetType(Date)) Then
                converted = Convert.ChangeType(value, underlying, Globalization.CultureInfo.CurrentCulture)
                Return 1
            End If
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException _
                                   OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            Return -1
        End Try
        Return -1
    End Function

    Private Shared Function DescribeOverloads(ByVal logicType As Type, ByVal methodName As String) As String
        Dim signatures As List(Of String) = logicType.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static). _
            Where(Function(m) String.Equals(m.Name, methodName, StringComparison.OrdinalIgnoreCase)). _
            Select(Function(m) m.Name & "(" & String.Join(", ", m.GetParameters().Select(Function(p) p.ParameterType.Name)) & ")").ToList()
        If signatures.Count = 0 Then
            Return String.Empty
        End If
        Return " It has: " & String.Join("; ", signatures) & "."
    End Function

    Private Shared Function IsParamArray(ByVal parameter As ParameterInfo) As Boolean
        Return parameter.IsDefined(GetType(ParamArrayAttribute), False)
    End Function

#End Region

End Class
