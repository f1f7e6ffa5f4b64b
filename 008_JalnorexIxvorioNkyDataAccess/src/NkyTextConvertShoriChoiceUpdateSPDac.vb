' Runs the stored procedure UP_NkyConvertCalc for the file-output calculation once for each group
' of temp-table rows that share a KanriID, and once for each category found in that group.
' UpdateInfo reads the rows in order and raises one of four flags from each row's DataKoumokuKbn.
' At the last row of a group it builds the parameter set, makes one call per raised flag, then
' clears the flags for the next group. Rows with the same KanriID must be next to each other,
' because a group ends whenever the next row's KanriID differs. The summed call results are
' returned.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' ファイル出力 計算処理【運用】
''' </summary>
<ClassVersion("1.1.0")> _
Public Class NkyTextConvertShoriChoiceUpdateSPDac
    Inherits DacBase

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部者ID</param>
    ''' <param name="GyomuYmd">システム日付</param>
    ''' <param name="UserID">UserID</param>
    ''' <param name="params">選択画面PARAMデータクラス</param>
    ''' <param name="dt">テンポラリテーブル データテーブル</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    Public Function UpdateInfo(ByVal JimushoID As String _
                                , ByVal NaibuID As Integer _
                                , ByVal GyomuYmd As String _
                                , ByVal UserID As String _
                                , ByVal params As NkyTextConvertShoriChoiceParamData _
                                , ByVal dt As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateDataTable _
                                , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer

        Dim param As DacBase.ParameterCollection
        Dim cnt As Integer = 0
        Dim TempKanriID As Integer = -1
        'データバージョンが付与されている項目が含まれるか判別するフラグ
        Dim IsChangeT30Data As Boolean = False
        Dim IsChangeN04Data As Boolean = False
        Dim IsChangeT36Data As Boolean = False
        Dim IsChangeN01Data As Boolean = False

        Try

            ' An empty dt skips the loop and returns 0. Example: rows (KanriID 5, "02"), (5,
            ' "33"), (7, "41") give two calls for group 5, with SubUpdateKbn "02" then "30", and
            ' one call for group 7 with "40". cnt is the sum of the three results.
            For i As Integer = 0 To dt.Count - 1

                ' Codes outside these cases raise no flag, so a group holding only such codes
                ' makes no call. "30" To "36" and "40" To "45" are compared as strings, not as
                ' numbers.
                Select Case dt(i).DataKoumokuKbn
                    Case "02"
                        IsChangeT30Data = True
                    Case "03"
                        IsChangeN04Data = True
                    Case "30" To "36"
                        IsChangeT36Data = True
                    Case "40" To "45"
                        IsChangeN01Data = True
                End Select

                '管理IDが切り替わり時にSPへ渡す変数を割り当てる。
                If i = dt.Count - 1 OrElse dt(i).KanriID <> dt(i + 1).KanriID Then

                    ' This is reached only at a group's last row, and OrElse stops dt(i + 1) from
                    ' being read past the end. The values come from this last row, so @KanriID is
                    ' the group's ID.
                    param = New ParameterCollection

                    param.Add("@JimushoID", JimushoID)
                    param.Add("@NaibuID", NaibuID)
                    param.Add("@TekiyoYmd", GyomuYmd)
                    param.Add("@UpdateKbn", "1")
                    ' The initial value is the last row's code, but it is overwritten before every
                    ' call below.
                    param.Add("@SubUpdateKbn", dt(i).DataKoumokuKbn)
                    param.Add("@KanriID", dt(i).KanriID)
                    param.Add("@UpdateUserID", UserID)

                    param.Add("@KyuyoMonthFrom", params.KyuyoMonthFrom)
                    param.Add("@KyuyoMonthTo", params.KyuyoMonthTo)
                    param.Add("@ShoyoKaiFrom", params.ShoyoKaiFrom)
                    param.Add("@ShoyoKaiTo", params.ShoyoKaiTo)

                    param.Add("@DataListID", params.DataListID)

                    ' Without a connection, the ExecUpdate overload without connection arguments
                    ' is used. With one, every call passes con and trans, so all groups run in the
                    ' caller's transaction.
                    If con Is Nothing Then

                        ' Each raised flag sends one call with its category's representative code,
                        ' in the fixed order 02, 03, 30, 40. Codes 31 to 36 are therefore sent as
                        ' 30, and codes 41 to 45 as 40.
                        If IsChangeT30Data Then
                            param("@SubUpdateKbn").Value = "02"
                            cnt += ExecUpdate(CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                        If IsChangeN04Data Then
                            param("@SubUpdateKbn").Value = "03"
                            cnt += ExecUpdate(CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                        If IsChangeT36Data Then
                            param("@SubUpdateKbn").Value = "30"
                            cnt += ExecUpdate(CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                        If IsChangeN01Data Then
                            param("@SubUpdateKbn").Value = "40"
                            cnt += ExecUpdate(CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                    Else

                        If IsChangeT30Data Then
                            param("@SubUpdateKbn").Value = "02"
                            cnt += ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                        If IsChangeN04Data Then
                            param("@SubUpdateKbn").Value = "03"
                            cnt += ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                        If IsChangeT36Data Then
                            param("@SubUpdateKbn").Value = "30"
                            cnt += ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                        If IsChangeN01Data Then
                            param("@SubUpdateKbn").Value = "40"
                            cnt += ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)

                        End If

                    End If

                    'データバージョンを初期化
                    IsChangeT30Data = False
                    IsChangeN04Data = False
                    IsChangeT36Data = False
                    IsChangeN01Data = False

                End If

            Next

            ' This is the sum of every ExecUpdate result across all groups.
            Return cnt

        Catch ex As Exception
            ' Throw rethrows the exception with its original stack trace, and Finally still clears
            ' param.
            Throw
        Finally
            param = Nothing

        End Try

    End Function

End Class
