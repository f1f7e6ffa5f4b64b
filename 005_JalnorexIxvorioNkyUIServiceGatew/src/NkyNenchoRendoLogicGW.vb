' Forwards year-end link requests to business logic methods named by string. It reads basic,
' employee and other link data as DataSets, writes revert settings, checks for errors, adds
' employees, bulk-updates the target flag, and changes or deletes year-end employee records. Each
' method passes its arguments to the inherited Invoke in declaration order, so adding, removing or
' reordering a parameter changes what the receiving method gets. Some methods also carry a second
' user context as an ordinary argument; only the first one is handed to Invoke as the context.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data


Public Class NkyNenchoRendoLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データセット
    ''' </summary>
    ''' <returns>年調基本項目データセット</returns>
    Public Function GetNkyRendoBasicInfo(ByVal userContext As UserContextData) As DataSet

        ' No filter arguments are sent; only the user context goes with the method name.
        Return CType(Me.Invoke(userContext, "GetNkyRendoBasicInfo"), DataSet)

    End Function

    ''' <summary>
    ''' Takes IkoShain, then FuyoInfo, then the ShainFrom/ShainTo and BukaFrom/BukaTo pairs. Here
    ''' FuyoInfo is second, unlike in GetNkyRendoOtherInfo.
    ''' </summary>
    Public Function GetNkyRendoShainInfo(ByVal userContext As UserContextData, ByVal IkoShain As String, ByVal FuyoInfo As Boolean, ByVal ShainFrom As String, ByVal ShainTo As String, ByVal BukaFrom As String, ByVal BukaTo As String) As DataSet

        ' The receiving method gets these six values by position, so it must accept them in
        ' exactly this order.
        Return CType(Me.Invoke(userContext, "GetNkyRendoShainInfo", IkoShain, FuyoInfo, ShainFrom, ShainTo, BukaFrom, BukaTo), DataSet)

    End Function

    ''' <summary>
    ''' Takes fifteen values after the user context: five Strings (IkoShain and the Shain and Buka
    ''' From/To pairs), three Booleans (KojinInfo, FuyoInfo, Keikatsuki), four Integers for the
    ''' Kyuyo and Shoyo From/To pairs, then SaisyuKbn, SaisyuShikyu and SaisyuIko.
    ''' </summary>
    Public Function GetNkyRendoOtherInfo(ByVal userContext As UserContextData, ByVal IkoShain As String, ByVal ShainFrom As String, ByVal ShainTo As String, ByVal BukaFrom As String, ByVal BukaTo As String, ByVal KojinInfo As Boolean, ByVal FuyoInfo As Boolean, ByVal Keikatsuki As Boolean, ByVal KyuyoFrom As Integer, ByVal KyuyoTo As Integer, ByVal ShoyoFrom As Integer, ByVal ShoyoTo As Integer, ByVal SaisyuKbn As Boolean, ByVal SaisyuShikyu As Integer, ByVal SaisyuIko As Boolean) As DataSet

        ' No range check happens here; a KyuyoFrom greater than KyuyoTo, such as 12 and 4, is
        ' forwarded unchanged.
        Return CType(Me.Invoke(userContext, "GetNkyRendoOtherInfo", IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, KojinInfo, FuyoInfo, Keikatsuki, KyuyoFrom, KyuyoTo, ShoyoFrom, ShoyoTo, SaisyuKbn, SaisyuShikyu, SaisyuIko), DataSet)

    End Function

    ''' <summary>
    ''' 年調連動データの設定を行う
    ''' </summary>
    ''' <param name="ModoshiShiji">戻し済み指示</param>
    ''' <param name="ChoseiKomoku">調整項目</param>
    ''' <param name="ChoseiHouhou">調整方法</param>
    ''' <param name="NameKbn">氏名区分</param>
    ''' <param name="SeibetsuKbn">性別区分</param>
    ''' <param name="BukaCodeKbn">部課コード区分</param>
    ''' <param name="KojoTaishoKbn">控除対象区分</param>
    ''' <param name="BirthdayKbn">生年月日区分</param>
    ''' <param name="AddressKbn">住所区分</param>
    ''' <param name="ShichosonKbn">市町村区分</param>
    ''' <param name="ZeigakuhyoKbn">税額表区分</param>
    ''' <param name="ds">データセット</param>
    Public Sub SetModoshiData(ByVal userContext As UserContextData, ByVal ModoshiShiji As Boolean, ByVal ChoseiKomoku As Boolean, ByVal ChoseiHouhou As Boolean, ByVal NameKbn As Boolean, ByVal SeibetsuKbn As Boolean, ByVal BukaCodeKbn As Boolean, ByVal KojoTaishoKbn As Boolean, ByVal BirthdayKbn As Boolean, ByVal AddressKbn As Boolean, ByVal ShichosonKbn As Boolean, ByVal ZeigakuhyoKbn As Boolean, ByVal ds As DataSet)
        ' The eleven flags are positional Booleans followed by ds. Swapping two of them still
        ' compiles but changes what the receiving method sees, so keep this order matched to that
        ' method.
        Me.Invoke(userContext, "SetModoshiData", ModoshiShiji, ChoseiKomoku, ChoseiHouhou, NameKbn, SeibetsuKbn, BukaCodeKbn, KojoTaishoKbn, BirthdayKbn, AddressKbn, ShichosonKbn, ZeigakuhyoKbn, ds)
    End Sub

    ''' <summary>
    ''' 年調自動連動画面用データの設定を行う
    ''' </summary>
    ''' <param name="modoshiShiji">戻し済み指示</param>
    ''' <param name="choseiKomoku">調整項目</param>
    ''' <param name="choseiHouhou">調整方法</param>
    ''' <param name="nameKbn">氏名区分</param>
    ''' <param name="seibetsuKbn">性別区分</param>
    ''' <param name="bukaCodeKbn">部課コード区分</param>
    ''' <param name="kojoTaishoKbn">控除対象区分</param>
    ''' <param name="birthdayKbn">生年月日区分</param>
    ''' <param name="addressKbn">住所区分</param>
    ''' <param name="shichosonKbn">市町村区分</param>
    ''' <param name="zeigakuhyoKbn">税額表区分</param>
    ''' <param name="ds">データセット</param>
    Public Sub SetModoshiDataAutoRendo(ByVal userContext As UserContextData, ByVal modoshiShiji As Boolean, ByVal choseiKomoku As Boolean, ByVal choseiHouhou As Boolean, ByVal nameKbn As Boolean, ByVal seibetsuKbn As Boolean, ByVal bukaCodeKbn As Boolean, ByVal kojoTaishoKbn As Boolean, ByVal birthdayKbn As Boolean, ByVal addressKbn As Boolean, ByVal shichosonKbn As Boolean, ByVal zeigakuhyoKbn As Boolean, ByVal ds As DataSet)
        ' The arguments have the same shape as in SetModoshiData; only the method name string
        ' differs, and that string is what selects the auto-link variant.
        Me.Invoke(userContext, "SetModoshiDataAutoRendo", modoshiShiji, choseiKomoku, choseiHouhou, nameKbn, seibetsuKbn, bukaCodeKbn, kojoTaishoKbn, birthdayKbn, addressKbn, shichosonKbn, zeigakuhyoKbn, ds)
    End Sub

    ''' <summary>
    ''' 変更した年調連動データを元に戻した上でエラーがあるか調査する
    ''' </summary>
    ''' <returns>エラーがない場合はFalse、エラーがある場合はTrue</returns>
    Public Function IsMNBCheckErr(ByVal userContext As UserContextData) As Boolean
        ' A Nothing reply casts to False, which the caller reads as no error.
        Return CType(Me.Invoke(userContext, "IsMNBCheckErr"), Boolean)
    End Function

    ''' <summary>
    ''' 取込対象社員を年調社員に追加する
    ''' </summary>
    Public Sub AddShainInfoNew(ByVal userContext As UserContextData, ByVal ShainKbn As String, ByVal ds As DataSet)
        Me.Invoke(userContext, "AddShainInfoNew", ShainKbn, ds)
    End Sub

    ''' <summary>
    ''' 年調対象区分を一括更新する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="nenchoRendoTaishoKbn">連動する値</param>
    ''' <param name="kanriIDList">管理IDリスト</param>
    Public Sub UpdateNenchoRendoTaishoKbn(ByVal userContext As UserContextData, ByVal nenchoRendoTaishoKbn As Boolean, ByVal kanriIDList As List(Of Integer))
        ' Only one Boolean is sent with the list, so the call cannot carry different values for
        ' different IDs. An empty list is still forwarded.
        Me.Invoke(userContext, "UpdateNenchoRendoTaishoKbn", nenchoRendoTaishoKbn, kanriIDList)
    End Sub

    ''' <summary>
    ''' 年調社員の社員コードを変更する
    ''' </summary>
    ''' <param name="userContext">勤怠のユーザコンテキスト</param>
    ''' <param name="nenUserContext">年調のユーザコンテキスト</param>
    ''' <param name="shainKbn">処理対象の社員区分</param>
    ''' <param name="changeCodeArray">変換元キーとする変換先データの配列</param>
    ''' <param name="con">接続</param>
    ''' <param name="trans">実行中のトランザクション</param>
    Public Sub UpdateNenShainCode(ByVal userContext As UserContextData, ByVal nenUserContext As UserContextData, ByVal shainKbn As String, ByVal changeCodeArray As Dictionary(Of String, String), ByVal con As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction)
        ' The connection and transaction are passed through as they are. This method does not
        ' open, commit or close them, so the caller keeps ownership and must end the transaction.
        ' Dictionary keys are unique, so each source code maps to only one target.
        Me.Invoke(userContext, "UpdateNenShainCode", nenUserContext, shainKbn, changeCodeArray, con, trans)
    End Sub

    ''' <summary>
    ''' 与えられた社員コードをもつ年調社員データを削除する
    ''' </summary>
    ''' <param name="userContext">勤怠のユーザコンテキスト</param>
    ''' <param name="nenUserContext">年調のユーザコンテキスト</param>
    ''' <param name="shainCodeArray">削除対象の社員コードリスト</param>
    Public Sub DeleteNenShainDataByShainCode(ByVal userContext As UserContextData, ByVal nenUserContext As UserContextData, ByVal shainCodeArray As List(Of String))
        ' userContext goes to Invoke as the context, while nenUserContext travels as data. The
        ' code list is forwarded without removing duplicates or empty entries.
        Me.Invoke(userContext, "DeleteNenShainDataByShainCode", nenUserContext, shainCodeArray)
    End Sub
End Class
