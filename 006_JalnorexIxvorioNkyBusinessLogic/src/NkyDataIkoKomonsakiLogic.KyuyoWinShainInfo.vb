' Loads one employee's pay amounts from two master tables in the dataset and spreads them onto the
' class's unit-price, allowance and deduction slots. Both tables are filtered by office, internal
' client ID and employee code. The first ESKYMAST2 row's 17 allowance and 20 deduction amounts go
' into one flat array. Every slot is then reset, and the item lists KyuyoBuai, KyuyoTeate and
' KyuyoKojo, which must be filled beforehand, are walked to map each defined item to its amount.
' The commuting total in Tsukinhi is built from KyuyoTeateTsukin.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Library.Log
Imports Jalnorex.Ixvorio.Framework.Library.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Utility.MasterUtl.Financial
Imports Jalnorex.Utility.MasterUtl

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "定義情報"

#End Region

#Region "定義情報(Tsukin計算)"

#End Region

    ''' <summary>
    ''' 該当社員の勤怠表内の給与情報を取得します。
    ''' </summary>
    ''' <param name="usercontext">ログインユーザのコンテキスト情報です。</param>
    ''' <param name="ds">NkyDataIkoData系のデータセットです。</param>
    ''' <param name="ShainCode">対象従業員コードです。</param>
    Private Sub GetKyuyoWinShainInfo(ByVal usercontext As UserContextData, ByVal ds As NkyDataIkoSelectData, ByVal ShainCode As String)

        ' NaibuID is left unquoted, so it is compared as a number, while the office ID and
        ' employee code are compared as strings. The same filter serves both tables.
        Dim strRowFilter As String = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND SNO = '{2}'", _
                                                   usercontext.JimushoID, usercontext.Komonsaki.NaibuID, ShainCode)

        Dim drESSYMAST2() As NkyDataIkoESSYMAST2Data.ESSYMAST2Row = DirectCast(ds.NkyDataIkoESSYMAST2Data.ESSYMAST2.Select(strRowFilter), NkyDataIkoESSYMAST2Data.ESSYMAST2Row())
        Dim drESKYMAST2() As NkyDataIkoESKYMAST2Data.ESKYMAST2Row = DirectCast(ds.NkyDataIkoESKYMAST2Data.ESKYMAST2.Select(strRowFilter), NkyDataIkoESKYMAST2Data.ESKYMAST2Row())

        Dim MAX_FIELD_NUM As Integer = 36
        ' With an upper bound of 36, the array holds 37 entries: indices 0 to 16 for TEATEKIN1 to
        ' TEATEKIN17, and 17 to 36 for KOJOKIN1 to KOJOKIN20.
        Dim strTokubetsuKyuyoArray(MAX_FIELD_NUM) As String

        ' Both tables must have a row for the employee, but only the first ESKYMAST2 row is read.
        ' When either table is empty, nothing below runs, so the slots and Tsukinhi keep the
        ' values they held before the call.
        If (drESSYMAST2.Length > 0 AndAlso drESKYMAST2.Length > 0) Then
            strTokubetsuKyuyoArray(0) = drESKYMAST2(0).TEATEKIN1
            strTokubetsuKyuyoArray(1) = drESKYMAST2(0).TEATEKIN2
            strTokubetsuKyuyoArray(2) = drESKYMAST2(0).TEATEKIN3
            strTokubetsuKyuyoArray(3) = drESKYMAST2(0).TEATEKIN4
            strTokubetsuKyuyoArray(4) = drESKYMAST2(0).TEATEKIN5
            strTokubetsuKyuyoArray(5) = drESKYMAST2(0).TEATEKIN6
            strTokubetsuKyuyoArray(6) = drESKYMAST2(0).TEATEKIN7
            strTokubetsuKyuyoArray(7) = drESKYMAST2(0).TEATEKIN8
            strTokubetsuKyuyoArray(8) = drESKYMAST2(0).TEATEKIN9
            strTokubetsuKyuyoArray(9) = drESKYMAST2(0).TEATEKIN10
            strTokubetsuKyuyoArray(10) = drESKYMAST2(0).TEATEKIN11
            strTokubetsuKyuyoArray(11) = drESKYMAST2(0).TEATEKIN12
            strTokubetsuKyuyoArray(12) = drESKYMAST2(0).TEATEKIN13
            strTokubetsuKyuyoArray(13) = drESKYMAST2(0).TEATEKIN14
            strTokubetsuKyuyoArray(14) = drESKYMAST2(0).TEATEKIN15
            strTokubetsuKyuyoArray(15) = drESKYMAST2(0).TEATEKIN16
            strTokubetsuKyuyoArray(16) = drESKYMAST2(0).TEATEKIN17
            strTokubetsuKyuyoArray(17) = drESKYMAST2(0).KOJOKIN1
            strTokubetsuKyuyoArray(18) = drESKYMAST2(0).KOJOKIN2
            strTokubetsuKyuyoArray(19) = drESKYMAST2(0).KOJOKIN3
            strTokubetsuKyuyoArray(20) = drESKYMAST2(0).KOJOKIN4
            strTokubetsuKyuyoArray(21) = drESKYMAST2(0).KOJOKIN5
            strTokubetsuKyuyoArray(22) = drESKYMAST2(0).KOJOKIN6
            strTokubetsuKyuyoArray(23) = drESKYMAST2(0).KOJOKIN7
            strTokubetsuKyuyoArray(24) = drESKYMAST2(0).KOJOKIN8
            strTokubetsuKyuyoArray(25) = drESKYMAST2(0).KOJOKIN9
            strTokubetsuKyuyoArray(26) = drESKYMAST2(0).KOJOKIN10
            strTokubetsuKyuyoArray(27) = drESKYMAST2(0).KOJOKIN11
            strTokubetsuKyuyoArray(28) = drESKYMAST2(0).KOJOKIN12
            strTokubetsuKyuyoArray(29) = drESKYMAST2(0).KOJOKIN13
            strTokubetsuKyuyoArray(30) = drESKYMAST2(0).KOJOKIN14
            strTokubetsuKyuyoArray(31) = drESKYMAST2(0).KOJOKIN15
            strTokubetsuKyuyoArray(32) = drESKYMAST2(0).KOJOKIN16
            strTokubetsuKyuyoArray(33) = drESKYMAST2(0).KOJOKIN17
            strTokubetsuKyuyoArray(34) = drESKYMAST2(0).KOJOKIN18
            strTokubetsuKyuyoArray(35) = drESKYMAST2(0).KOJOKIN19
            strTokubetsuKyuyoArray(36) = drESKYMAST2(0).KOJOKIN20

            '単価項目指定
            For i As Integer = 1 To 20
                ' Each unit-price slot is reset to kind 2 and marked unused before mapping, so a
                ' slot with no matching definition stays unused.
                Me.ShainTanka(i).KoumokuKbn = "2"
                Me.ShainTanka(i).KoumokuID = i
                Me.ShainTanka(i).KeisanShikiUseFlg = False
                Me.ShainTanka(i).KoumokuUseFlg = False
            Next i

            '手当項目指定
            For i As Integer = 1 To 30
                Me.ShainTeate(i).KoumokuKbn = "3"
                Me.ShainTeate(i).KoumokuID = i
                Me.ShainTeate(i).KeisanShikiUseFlg = False
                Me.ShainTeate(i).KoumokuUseFlg = False
            Next i

            '控除項目指定
            For i As Integer = 1 To 30
                Me.ShainKojo(i).KoumokuKbn = "4"
                Me.ShainKojo(i).KoumokuID = i
                Me.ShainKojo(i).KeisanShikiUseFlg = False
                Me.ShainKojo(i).KoumokuUseFlg = False
            Next i

            Dim TankaIdx As Integer = 0
            For i As Integer = 1 To 20
                ' KyuyoBuai is read through a cursor that advances only on a match, so its entries
                ' must be in ascending TankaKoumokuID order. An entry whose ID is below the
                ' current i is never matched, and the entries after it are never reached.
                If (i <> Me.KyuyoBuai(TankaIdx).TankaKoumokuID) Then
                    Continue For
                End If
                Me.ShainTanka(i).KoumokuName = Me.KyuyoBuai(TankaIdx).KoumokuName
                ' Kind 3 reads an allowance amount at ID - 1, and kind 4 reads a deduction amount
                ' at ID + 16. For example, kind 4 with ID 3 reads index 19, which holds KOJOKIN3.
                ' Any other kind leaves KoumokuSetteichi as it was.
                If Me.KyuyoBuai(TankaIdx).KyuyoWinKoumokuKbn = "3" Then
                    Me.ShainTanka(i).KoumokuSetteichi = strTokubetsuKyuyoArray(Me.KyuyoBuai(TankaIdx).KyuyoWinKoumokuID - 1)
                ElseIf Me.KyuyoBuai(TankaIdx).KyuyoWinKoumokuKbn = "4" Then
                    Me.ShainTanka(i).KoumokuSetteichi = strTokubetsuKyuyoArray(Me.KyuyoBuai(TankaIdx).KyuyoWinKoumokuID + 16)
                End If
                Me.ShainTanka(i).KyuyoWinKoumokuKbn = Me.KyuyoBuai(TankaIdx).KyuyoWinKoumokuKbn
                Me.ShainTanka(i).KyuyoWinKoumokuID = Me.KyuyoBuai(TankaIdx).KyuyoWinKoumokuID
                Me.ShainTanka(i).KeisanShikiUseFlg = True
                Me.ShainTanka(i).KoumokuUseFlg = True

                TankaIdx = TankaIdx + 1

            Next i

            Dim KyuyoTeateIdx As Integer = 0
            For i As Integer = 1 To 30
                ' This is the same ordered cursor walk as the unit-price loop, keyed on
                ' ShikyuKoumokuID.
                If (i <> Me.KyuyoTeate(KyuyoTeateIdx).ShikyuKoumokuID) Then
                    Continue For
                End If
                Me.ShainTeate(i).KoumokuName = Me.KyuyoTeate(KyuyoTeateIdx).KoumokuName
                ' Allowances always read the TEATEKIN part of the array, so a KyuyoWinKoumokuID
                ' from 1 to 17 maps to an index from 0 to 16.
                Me.ShainTeate(i).KoumokuSetteichi = strTokubetsuKyuyoArray(Me.KyuyoTeate(KyuyoTeateIdx).KyuyoWinKoumokuID - 1)
                Me.ShainTeate(i).KyuyoWinKoumokuKbn = Me.KyuyoTeate(KyuyoTeateIdx).KyuyoWinKoumokuKbn
                Me.ShainTeate(i).KyuyoWinKoumokuID = Me.KyuyoTeate(KyuyoTeateIdx).KyuyoWinKoumokuID

                ' BuaiKbn 1 forces KoteiHendouKbn to 1 and turns the calculation formula on.
                ' Otherwise the item's own KoteiHendouKbn is kept and the formula stays off.
                If Me.KyuyoTeate(KyuyoTeateIdx).BuaiKbn = "1" Then
                    Me.ShainTeate(i).KoteiHendouKbn = "1"
                    Me.ShainTeate(i).KeisanShikiUseFlg = True
                Else
                    Me.ShainTeate(i).KoteiHendouKbn = Me.KyuyoTeate(KyuyoTeateIdx).KoteiHendouKbn
                    Me.ShainTeate(i).KeisanShikiUseFlg = False
                End If
                Me.ShainTeate(i).KoumokuUseFlg = True

                KyuyoTeateIdx = KyuyoTeateIdx + 1

            Next i

            'Tsukin計算
            Me.Tsukinhi = 0D
            ' The loop scans all 17 commuting entries and counts only those that are in use and
            ' have BuaiKbn 0. Values that are not numeric are skipped. For example, amounts of
            ' 12000 and 3000 add up to a Tsukinhi of 15000.
            For KyuyoTeateTsukinIdx As Integer = 0 To 16
                If Me.KyuyoTeateTsukin(KyuyoTeateTsukinIdx).KoumokuUseFlg AndAlso _
                        Me.KyuyoTeateTsukin(KyuyoTeateTsukinIdx).BuaiKbn = "0" Then

                    '月割項目の場合
                    If IsNumeric(strTokubetsuKyuyoArray(Me.KyuyoTeateTsukin(KyuyoTeateTsukinIdx).KyuyoWinKoumokuID - 1)) Then
                        Me.Tsukinhi += Decimal.Parse(strTokubetsuKyuyoArray(Me.KyuyoTeateTsukin(KyuyoTeateTsukinIdx).KyuyoWinKoumokuID - 1))
                    End If
                End If
            Next KyuyoTeateTsukinIdx

            Dim KyuyoKojoIdx As Integer = 0
            For i As Integer = 1 To 30
                ' Deductions use the same ordered cursor walk, keyed on KojoKoumokuID.
                If (i <> Me.KyuyoKojo(KyuyoKojoIdx).KojoKoumokuID) Then
                    Continue For
                End If
                Me.ShainKojo(i).KoumokuName = Me.KyuyoKojo(KyuyoKojoIdx).KoumokuName
                ' Deductions always read the KOJOKIN part of the array: ID + 16 maps ID 1 to index
                ' 17 and ID 20 to index 36.
                Me.ShainKojo(i).KoumokuSetteichi = strTokubetsuKyuyoArray(Me.KyuyoKojo(KyuyoKojoIdx).KyuyoWinKoumokuID + 16)
                Me.ShainKojo(i).KyuyoWinKoumokuKbn = Me.KyuyoKojo(KyuyoKojoIdx).KyuyoWinKoumokuKbn
                Me.ShainKojo(i).KyuyoWinKoumokuID = Me.KyuyoKojo(KyuyoKojoIdx).KyuyoWinKoumokuID

                ' The BuaiKbn rule is the same as for allowances.
                If Me.KyuyoKojo(KyuyoKojoIdx).BuaiKbn = "1" Then
                    Me.ShainKojo(i).KoteiHendouKbn = "1"
                    Me.ShainKojo(i).KeisanShikiUseFlg = True
                Else
                    Me.ShainKojo(i).KoteiHendouKbn = Me.KyuyoKojo(KyuyoKojoIdx).KoteiHendouKbn
                    Me.ShainKojo(i).KeisanShikiUseFlg = False
                End If
                Me.ShainKojo(i).KoumokuUseFlg = True

                KyuyoKojoIdx = KyuyoKojoIdx + 1

            Next i
        End If
    End Sub

End Class
