' Handles salary and bonus pay dates. It reads the pay-date result data and saves office-wide or
' per-employee pay dates. It also runs the bulk updates that remove or re-date salary and bonus
' detail rows after a start month, start round or pay date changes. Each method creates a new
' NkyShikyubiInputResultDac and forwards its arguments unchanged, so every query, deletion and any
' transaction handling happen in that class. No method here calls another, so any sequence, such
' as saving pay dates and then updating detail pay dates, is up to the caller.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 支給日入力サブビジネスロジック
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("10.1.1")> _
Public Class NkyShikyubiInputBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ取得メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="kyuyoShoyoKbn">給与賞与区分</param>
    ''' <param name="isNeedShainShikyubi">社員別支給日情報取得フラグ</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                            ByVal kyuyoShoyoKbn As String, _
                            ByVal isNeedShainShikyubi As Boolean, _
                            ByVal kanriID As Integer) As NkyShikyubiInputResultData
        Dim targetDac As New NkyShikyubiInputResultDac
        Dim resultData As NkyShikyubiInputResultData
        ' kyuyoShoyoKbn, the per-employee flag and kanriID all go to SelectData as given; whether
        ' kanriID matters when the flag is False is decided there.
        resultData = targetDac.SelectData(userContext, kyuyoShoyoKbn, isNeedShainShikyubi, kanriID)
        Return resultData
    End Function

    ''' <summary>
    ''' データ更新(支給日情報ファイルのItem配下のレコードは物理削除⇒Insert)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="shikyubiInputData">支給日結果データ</param>
    ''' <param name="kyuyoShoyoKbn">給与賞与区分</param>
    ''' <remarks></remarks>
    Public Sub SetShikyubiData(ByVal userContext As NkyUserContextData, _
                               ByVal shikyubiInputData As NkyShikyubiInputResultData, _
                               ByVal kyuyoShoyoKbn As String)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' Saves pay dates for the given salary-or-bonus type; unlike SetShainShikyubiData it takes
        ' no kanriID, so the call is not limited to one employee.
        targetDac.DeleteInsertShikyubiData(userContext, shikyubiInputData, kyuyoShoyoKbn)
    End Sub

    ''' <summary>
    ''' データ更新(社員別支給日情報ファイルのItem配下のレコードは物理削除⇒Insert)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="shikyubiInputData">支給日結果データ</param>
    ''' <param name="kyuyoShoyoKbn">給与賞与区分</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Public Sub SetShainShikyubiData(ByVal userContext As NkyUserContextData, _
                                    ByVal shikyubiInputData As NkyShikyubiInputResultData, _
                                    ByVal kyuyoShoyoKbn As String, _
                                    ByVal kanriID As Integer)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' Same delegation for per-employee pay dates, with kanriID passed as the extra argument.
        targetDac.DeleteInsertShainShikyubiData(userContext, shikyubiInputData, kyuyoShoyoKbn, kanriID)
    End Sub


#Region "社員マスタ及び給与明細一括更新機能"

    ''' <summary>
    ''' 社員給与支給開始月を変更した時に支給対象の本来の初回支給月(最新優先の給与データに存在する)の手入力分給与明細・賞与明細を全て削除する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="tsuki">変更された社員のマスタの支給開始月(給与)</param>
    ''' <param name="kanriID">管理対象の管理ID</param>
    ''' <remarks></remarks>
    Public Sub IkkatsuUpdateShainKyuyoShikyubi(ByVal userContext As NkyUserContextData, _
                                          ByVal tsuki As Integer, _
                                          ByVal kanriID As Integer)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' tsuki is forwarded without any check that it is a valid month; nothing is deleted or
        ' changed in this layer.
        targetDac.IkkatsuUpdateShainKyuyoShikyubi(userContext, tsuki, kanriID)
    End Sub

    ''' <summary>
    ''' 社員賞与支給開始月(回)を変更した時に支給対象の本来の初回支給回の手入力分給与明細・賞与明細を全て削除する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="kai">変更された社員のマスタの支給開始月(賞与)</param>
    ''' <param name="kanriID">管理対象の管理ID</param>
    ''' <remarks></remarks>
    Public Sub IkkatsuUpdateShainShoyoShikyubi(ByVal userContext As NkyUserContextData, _
                                          ByVal kai As Integer, _
                                          ByVal kanriID As Integer)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' kai is forwarded as an Integer without a range check, mirroring the salary method above.
        targetDac.IkkatsuUpdateShainShoyoShikyubi(userContext, kai, kanriID)
    End Sub

    ''' <summary>月額給与明細ファイルの一括更新
    ''' ①最新優先の給与明細データに存在しない月額給与明細レコードを削除する。
    ''' ②給与社員マスタの支給開始月より前の月額給与明細データを削除する。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Public Sub IkkatsuUpdateKyuyoMeisaiShikyubi(ByVal userContext As NkyUserContextData, _
                                          ByVal tsuki As Integer, _
                                          ByVal kanriID As Integer, _
                                          ByVal updateMitorokuMeisaiOnlyFlg As Boolean)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' updateMitorokuMeisaiOnlyFlg is forwarded as given; which salary detail rows it narrows
        ' the update to is decided only in the data access method.
        targetDac.IkkatsuUpdateKyuyoMeisaiShikyubi(userContext, tsuki, kanriID, updateMitorokuMeisaiOnlyFlg)
    End Sub

    ''' <summary>月額賞与明細ファイルの一括更新
    ''' ①最新優先の給与明細データに存在しない月額賞与明細レコードを削除する。
    ''' ②給与社員マスタの支給開始回より前【支給開始月回数較正】の月額賞与明細データを削除する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="kai">回数</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Public Sub IkkatsuUpdateShoyoMeisaiShikyubi(ByVal userContext As NkyUserContextData, _
                                          ByVal kai As Integer, _
                                          ByVal kanriID As Integer, _
                                          ByVal updateMitorokuMeisaiOnlyFlg As Boolean)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' Bonus counterpart of IkkatsuUpdateKyuyoMeisaiShikyubi, taking kai instead of tsuki along
        ' with the same flag.
        targetDac.IkkatsuUpdateShoyoMeisaiShikyubi(userContext, kai, kanriID, updateMitorokuMeisaiOnlyFlg)
    End Sub

    ''' <summary>
    ''' 給与明細・賞与明細ファイルの未締処理、抽出対象外でない明細レコードの支給日を更新する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="kyuyoShoyoKbn">給与賞与区分</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kai">回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="shikyubi">支払日</param>
    ''' <remarks></remarks>
    Public Sub UpdateMeisaiShikyubi(ByVal userContext As NkyUserContextData, _
                                    ByVal kyuyoShoyoKbn As String, _
                                    ByVal tsuki As Integer, _
                                    ByVal kai As Integer, _
                                    ByVal kanriID As Integer, _
                                    ByVal shikyubi As Date)
        Dim targetDac As New NkyShikyubiInputResultDac
        ' Both tsuki and kai are passed whatever kyuyoShoyoKbn holds, and shikyubi arrives as a
        ' Date, including any time part, unchanged.
        targetDac.UpdateMeisaiShikyubi(userContext, kyuyoShoyoKbn, tsuki, kai, kanriID, shikyubi)
    End Sub

#End Region

End Class
