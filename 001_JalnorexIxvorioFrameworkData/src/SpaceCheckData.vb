''' <summary>
''' ドライブ容量確認用返却値
''' </summary>
''' <remarks></remarks>
Public Class SpaceCheckData
    Private _Drive As String            'ドライブレター
    ''' <summary>
    ''' These are Long values, so sizes beyond Integer range fit. The unit is whatever the code
    ''' filling them uses.
    ''' </summary>
    Private _FreeSpace As Long          '空き容量
    Private _NeedSpace As Long          '必要容量
    ''' <summary>
    ''' This is separate from NeedSpace and is meant for the error case. The two are not kept in
    ''' step here.
    ''' </summary>
    Private _NeedSpaceString As String    '必要容量(エラーの場合)

    ''' <summary>
    ''' ドライブレター プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Drive() As String
        Get
            Return _Drive
        End Get
        Set(ByVal Value As String)
            _Drive = Value
        End Set
    End Property


    ''' <summary>
    ''' 空き容量 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FreeSpace() As Long
        Get
            Return _FreeSpace
        End Get
        Set(ByVal Value As Long)
            _FreeSpace = Value
        End Set
    End Property

    ''' <summary>
    ''' 必要容量 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NeedSpace() As Long
        Get
            Return _NeedSpace
        End Get
        Set(ByVal Value As Long)
            _NeedSpace = Value
        End Set
    End Property

    ''' <summary>
    ''' 必要容量  プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NeedSpaceString() As String
        Get
            Return _NeedSpaceString
        End Get
        Set(ByVal Value As String)
            _NeedSpaceString = Value
        End Set
    End Property

End Class
