' Carries per-run working values as a ResultData: a string code, a DateTime and a user context
' object, each read and written through a property with no checks. The string starts as
' String.Empty and the date as the DateTime default, so an unset date reads as DateTime.MinValue
' rather than Nothing.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 勤怠支給控除計算TEMP情報クラス
''' </summary>
<ClassVersionAttribute("1.0.32")> _
Public Class NkyKintaiShikyuKojoKeisanOutputTempData
    Inherits Framework.Data.ResultData

#Region " 変数宣言 "
    ' 社員コード
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 社員コード
    ''' </summary>
    ''' ------------------------------------------------------------
    Private nkyShainCode As String = String.Empty
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 社員コード(プロパティ)
    ''' </summary>
    ''' <value>string: 社員コード</value>
    ''' <returns>string: 社員コード</returns>
    ''' ------------------------------------------------------------
    Public Property ShainCode() As String
        Get
            Return nkyShainCode
        End Get
        Set(ByVal value As String)
            ' Setting Nothing is allowed and replaces the String.Empty default, so readers may see
            ' either value.
            nkyShainCode = value
        End Set
    End Property
    ' 適用日
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 適用日
    ''' </summary>
    ''' ------------------------------------------------------------
    Private TekiyoYMD As DateTime
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 適用日(プロパティ)
    ''' </summary>
    ''' <value>DateTime: 適用日</value>
    ''' <returns>DateTime: 適用日</returns>
    ''' ------------------------------------------------------------
    Public Property TekiyoYYYYMMDD() As DateTime
        Get
            ' TekiyoYMD is a non-nullable DateTime, so an unset date cannot be told apart from one
            ' set to DateTime.MinValue. Compare against that value if the unset case must be
            ' detected.
            Return TekiyoYMD
        End Get
        Set(ByVal value As DateTime)
            TekiyoYMD = value
        End Set
    End Property
    ' 雇用区分
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 雇用区分
    ''' </summary>
    ''' ------------------------------------------------------------
    Private koyouKbnID As String = String.Empty


    ''' <summary>
    ''' Unlike the string field, this has no initial value, so UserContextTemp returns Nothing until
    ''' it is set.
    ''' </summary>
    Private UserContext As NkyUserContextData
#End Region
#Region " コンストラクタ "
#End Region

#Region " プロパティ "

    ''' <summary>
    ''' コンテキスト（ＣＩＣ）
    ''' </summary>
    Public Property UserContextTemp() As NkyUserContextData
        Get
            Return UserContext
        End Get
        Set(ByVal value As NkyUserContextData)
            UserContext = value
        End Set
    End Property


#End Region

#Region " デストラクタ "
#End Region

End Class
