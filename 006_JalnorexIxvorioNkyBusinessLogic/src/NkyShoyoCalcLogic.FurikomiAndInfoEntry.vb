' Three business-logic classes hand bonus queries and saves to data-access classes, and the
' NkyShoyoCalcLogic part here adds no members. Each method creates a new data-access object,
' passes its arguments on unchanged and returns that object's result. No class keeps fields, so no
' state is shared between calls and no call order is needed. There is no Try block, so any
' exception from a data-access call reaches the caller.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyShoyoCalcLogic
  Inherits BusinessLogicBase

End Class

''' <summary>
''' Has no fields, so one instance can serve any number of GetData calls.
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShoyoFBDataBusinessLogic
  Inherits BusinessLogicBase

#Region "コンストラクター"

  '''=========================================================================================================
  '''<summary>
  '''コンストラクター
  '''</summary>
  '''    ''' <remarks>
  ''' </remarks>
  '''=========================================================================================================
  Public Sub New()

  End Sub

#End Region

  ''' <summary>
  ''' Passes all six arguments to SelectData in the order they are declared here. An empty kai,
  ''' sikyuubi or furikomiBankID is not checked in this method.
  ''' </summary>
  Public Function GetData(ByVal userContext As NkyUserContextData _
                          , ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo _
                          , ByVal kai As String _
                          , ByVal sikyuubi As String _
                          , ByVal furikomiBankID As String _
                          , ByVal actionKbn As Integer) As NkyShoyoFBDataResultData
    ' A new data-access object is made on each call, so nothing carries over between calls.
    Dim dac As DataAccess.NkyShoyoFBDataResultDac = New DataAccess.NkyShoyoFBDataResultDac
    Return dac.SelectData(userContext, nkyCommonSelectCustomInfo, kai, sikyuubi, furikomiBankID, actionKbn)

  End Function


End Class

''' <summary>
''' Queries over ranges: Sikyuubi and BankCode each come as a From and To pair of strings.
''' </summary>
<ClassVersionAttribute("1.0.0")>
Public Class NkyShoyoFurikomiOutputBusinessLogic
  Inherits BusinessLogicBase

  ''' <summary>
  ''' コンストラクター
  ''' </summary>
  ''' -----------------------------------------------------------------------------
  ''' ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  Public Sub New()

  End Sub

  ''' <summary>
  ''' 給与振込出力情報、入力に該当するデータを取得する。
  ''' </summary>
  ''' <param name="userContext"></param>
  ''' <returns></returns>
  ''' -----------------------------------------------------------------------------
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  Public Function GetData(ByVal userContext As NkyUserContextData,
                           ByVal actionKbn As Integer,
                           ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo,
                           ByVal Kai As String,
                           ByVal SikyuubiFrom As String,
                           ByVal SikyuubiTo As String,
                           ByVal BankCodeFrom As String,
                           ByVal BankCodeTo As String) As NkyShoyoFurikomiOutputResultData

    ' Here actionKbn is the second parameter, before nkyCommonSelectCustomInfo, which is the
    ' reverse of NkyShoyoFBDataBusinessLogic.GetData. Callers who move between the two classes
    ' must keep the order right.
    Dim DAC As New DataAccess.NkyShoyoFurikomiOutputResultDac

    ' The bounds are forwarded as given. Nothing here checks that a From value does not come after
    ' its To value.
    Return DAC.SelectData(userContext, actionKbn, nkyCommonSelectCustomInfo, Kai, SikyuubiFrom, SikyuubiTo, BankCodeFrom, BankCodeTo)

  End Function

End Class

''' <summary>
''' GetData reads and SetData writes the same NkyShoyoInfoEntryResultData type, both through
''' NkyShoyoInfoEntryResultDac.
''' </summary>
<ClassVersionAttribute("1.0.0")>
Public Class NkyShoyoInfoEntryBussinessLogic
  Inherits BusinessLogicBase

  ''' <summary>
  ''' コンストラクター
  ''' </summary>
  ''' -----------------------------------------------------------------------------
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  Public Sub New()

  End Sub

  ''' <summary>
  '''  賞与情報を取得する。
  ''' </summary>
  ''' <param name="userContext"></param>
  ''' <returns></returns>
  ''' ------------------------------------------------------------------------------
  ''' <remarks>
  ''' </remarks>
  ''' ------------------------------------------------------------------------------
  Public Function GetData(
                           ByVal userContext As NkyUserContextData
                           ) As NkyShoyoInfoEntryResultData

    'データアクセスクラスを初期化
    Dim DAC As New DataAccess.NkyShoyoInfoEntryResultDac

    '対象データを取得
    Return DAC.SelectData(userContext)

  End Function

  ''' <summary>
  ''' 登録処理を実行する
  ''' </summary>
  ''' <param name="userContext"></param>
  ''' <param name="kaisyaInfo"></param>
  ''' ------------------------------------------------------------------------------
  ''' <remarks></remarks>
  ''' ------------------------------------------------------------------------------
  Public Sub SetData(
               ByVal userContext As NkyUserContextData,
               ByVal kaisyaInfo As NkyShoyoInfoEntryResultData
               )
    'データアクセスクラスを初期化
    Dim DAC As New DataAccess.NkyShoyoInfoEntryResultDac

    ' The kaisyaInfo object the caller passed goes straight to DeleteInsertData with no checks,
    ' and any error from that call goes up to the caller.
    DAC.DeleteInsertData(userContext, kaisyaInfo)

  End Sub

#Region "private"

#End Region

End Class
