Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Start
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' An example of the calls that the suite's other subsystems make into the payroll subsystem:
''' the caller's part and no more. For an office, user and client given as Nky.exe takes them,
''' it makes the user context as Nky.exe does, calls the entry point named first with the
''' arguments after the three, and prints what comes back.
''' </summary>
''' <remarks>
''' NkyCalls Call JimushoID UserID KomonsakiID [arguments]; see the README beside it.
''' </remarks>
Public Module NkyCalls

    ''' <summary>
    ''' Main returns the process exit code: 2 for too few arguments or an unknown call name, and 0
    ''' once a call has finished. Exceptions from the calls are not caught, so they end the program.
    ''' args(0) names the call, args(1) to args(3) are the office, user and client IDs, and
    ''' everything after them goes to the call.
    ''' </summary>
    Public Function Main(ByVal args() As String) As Integer
        ' Only the call name and the three IDs are checked here. A call that reads a(0) or beyond
        ' still fails with an index error when those arguments are missing.
        If args.Length < 4 Then
            Console.Error.WriteLine("NkyCalls Call JimushoID UserID KomonsakiID [arguments]")
            Return 2
        End If
        Dim ctx As UserContextData = NkyStart.CreateUserContext(args(1), args(2), args(3))
        ' a is args shifted by four. Nine arguments give an a of length 5, with a(0) = args(4) and
        ' a(4) = args(8).
        Dim a() As String = args.Skip(4).ToArray()
        Select Case args(0)
            Case "ExportJuminzeiTokubetsuChoshu"   ' kikanKbn noufuNen noufuTsuki hankiKbn file
                ' Each of the four numbers goes through CInt, so a non-numeric argument throws.
                ' a(4) is both the target handed to the call and the file read back below, so the
                ' output is looked for at exactly that path.
                Dim r() As String = New NkyDssRendoLogicGW().ExportJuminzeiTokubetsuChoshu(ctx, CInt(a(0)), CInt(a(1)), CInt(a(2)), CInt(a(3)), a(4))
                If r Is Nothing Then
                    Console.WriteLine("Nothing: no rows, no file")
                Else
                    ' Only the first two elements of r are printed. A shorter array would throw
                    ' here.
                    Console.WriteLine("納期: " & r(0) & " / 市区町村: " & r(1))
                    Console.WriteLine(a(4) & ":")
                    Console.Write(IO.File.ReadAllText(a(4)))
                End If
            Case "GetData"
                Print(New NkyKaishaInfoBussinessLogicGW().GetData(NkyContext(ctx)).NkyBasicInfoData)
            Case "SetData"   ' Column=Value … of M_NkyBasicInfo
                Dim gw As New NkyKaishaInfoBussinessLogicGW()
                Dim data As NkyKaishaInfoData = gw.GetData(NkyContext(ctx))
                For Each pair As String In a
                    ' Only kv(0) and kv(1) are used. "Memo=a=b" sets Memo to "a", and a pair with
                    ' no "=" throws.
                    Dim kv() As String = pair.Split("="c)
                    ' Only the first row of M_NkyBasicInfo is changed. The value is assigned as a
                    ' string, so the DataRow converts it to the column's type.
                    data.NkyBasicInfoData.M_NkyBasicInfo(0)(kv(0)) = kv(1)
                Next
                gw.SetData(NkyContext(ctx), data)
                ' The data is fetched again after SetData, so the output shows what was stored
                ' rather than the edited copy.
                Print(gw.GetData(NkyContext(ctx)).NkyBasicInfoData)
            Case "AllLimitCheck"   ' on the client's M_NkyBasicInfo, with Column=Value … set first
                ' The row is read through the data-access class with the office ID and the
                ' client's NaibuID, not through the gateway. Rows(0) throws when the client has no
                ' row.
                Dim ds As DataSet = New NkyBasicInfoDac().SelectInfo(ctx.JimushoID, ctx.Komonsaki.NaibuID)
                Dim row As DataRow = ds.Tables("M_NkyBasicInfo").Rows(0)
                For Each pair As String In a
                    row(pair.Split("="c)(0)) = pair.Split("="c)(1)
                Next
                ' ItemArray gives a separate array of the values, so the edits above stay as the
                ' "before" side even after row is reassigned.
                Dim before() As Object = row.ItemArray
                row = New NkyLimitCheckLogicGW().AllLimitCheck(NkyContext(ctx), ds).Tables("M_NkyBasicInfo").Rows(0)
                ' Columns are compared by position. This assumes the returned table has the same
                ' column order as the one sent.
                For i As Integer = 0 To before.Length - 1
                    ' Object.Equals compares boxed values by value. Equal numbers or strings count
                    ' as unchanged, and DBNull equals DBNull.
                    If Not Object.Equals(before(i), row(i)) Then
                        Console.WriteLine(row.Table.Columns(i).ColumnName & ": " & CStr(before(i)) & " -> " & CStr(row(i)))
                    End If
                Next
            Case "NkyToMnb"   ' [ShainCode]
                ' When no employee code is given, Nothing is passed.
                Print(New NkyToMnbBusinessLogicGW().NkyToMnb(ctx, If(a.Length > 0, a(0), Nothing)))
            Case "NkyResetFlg", "NkyRecalcFlg"   ' all | NaibuID …
                InTransaction(Sub(con, trans)
                                  ' all is true when the first argument is "all", and any further
                                  ' arguments are then ignored. "5 7" gives all False and ids {5,
                                  ' 7}. No arguments give all False and an empty array.
                                  Dim all As Boolean = a.Length > 0 AndAlso a(0) = "all"
                                  Dim ids() As Integer = If(all, Nothing, a.Select(Function(s) CInt(s)).ToArray())
                                  ' The lambda reads args(0), so both flag calls share one
                                  ' transaction wrapper and differ only here.
                                  If args(0) = "NkyResetFlg" Then
                                      Call New NkyToMnbBusinessLogicGW().NkyResetFlg(ctx, all, ids, con, trans)
                                  Else
                                      Call New NkyToMnbBusinessLogicGW().NkyRecalcFlg(ctx, all, ids, con, trans)
                                  End If
                              End Sub)
                ' This line is reached only after the commit. An exception inside the work skips
                ' both the commit and this line.
                Console.WriteLine("done")
            Case "GetResetFlg"
                For Each kv As KeyValuePair(Of String, Boolean) In New NkyToMnbBusinessLogicGW().GetResetFlg(ctx)
                    Console.WriteLine(kv.Key & " = " & kv.Value)
                Next
            Case "ExecTransfer"   ' the client's next year: its rows as the host keeps them, then the payroll data
                Dim result As TransferResultData = Nothing
                Dim newNaibuID As Integer
                InTransaction(Sub(con, trans)
                                  ' The new internal ID is one past the office's highest, for
                                  ' example 12 gives 13. It is taken inside the same transaction
                                  ' as the inserts that use it.
                                  newNaibuID = CInt(Scalar(con, trans, "SELECT MAX(NaibuID) + 1 FROM M_CmmKomonsakiInfo WHERE JimushoID = @JimushoID", ctx))
                                  ' The Scalar helper runs the INSERT, and its return value is
                                  ' ignored. Only the current client's row is copied, with both
                                  ' fiscal-year bounds moved forward one year and the caller
                                  ' recorded as last updater.
                                  Scalar(con, trans, "INSERT INTO M_CmmKomonsakiInfo (JimushoID, NaibuID, KomonsakiID, KomonsakiName, HyojiName, FromJigyoNendo, ToJigyoNendo, ZipCode, Todofuken, Address1, Address2, Tel1, ShimebiMonth, ShimebiDay, LastUpdateUserID) " & _
                                         "SELECT JimushoID, @NewNaibuID, KomonsakiID, KomonsakiName, HyojiName, DATEADD(year, 1, FromJigyoNendo), DATEADD(year, 1, ToJigyoNendo), ZipCode, Todofuken, Address1, Address2, Tel1, ShimebiMonth, ShimebiDay, @UserID " & _
                                         "FROM M_CmmKomonsakiInfo WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID", ctx, newNaibuID)
                                  ' Only the processing-type rows whose SubSystemID is 'Nky' are
                                  ' copied to the new ID.
                                  Scalar(con, trans, "INSERT INTO M_CmmKomonsakiShoriKbn (JimushoID, NaibuID, FromJigyoNendo, ToJigyoNendo, SubSystemUseFlg, SubSystemID, LastUpdateUserID) " & _
                                         "SELECT JimushoID, @NewNaibuID, DATEADD(year, 1, FromJigyoNendo), DATEADD(year, 1, ToJigyoNendo), SubSystemUseFlg, SubSystemID, @UserID " & _
                                         "FROM M_CmmKomonsakiShoriKbn WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND SubSystemID = 'Nky'", ctx, newNaibuID)
                                  ' The transfer runs last, in the same transaction, so the new
                                  ' client rows above already exist for it. A failure leaves none
                                  ' of the rows committed.
                                  result = New NkyTransferKyuyoLogic().ExecTransfer(ctx, con, trans, New KomonsakiSelectData(), newNaibuID, Nothing)
                              End Sub)
                ' result is set inside the lambda. This line is reached only when the transaction
                ' committed.
                Console.WriteLine("Code = " & result.Code & ", NaibuID " & ctx.Komonsaki.NaibuID & " -> " & newNaibuID)
                For Each table As String In New String() {"M_CmmKomonsakiInfo", "M_NkyBasicInfo", "M_NkyShainInfo", "M_NkyShainJyuminzei", "M_NkyKyuyoShikyubi"}
                    ' Passing Nothing makes Scalar open its own connection after the commit, so
                    ' the counts show committed rows. The table names come only from the fixed
                    ' array above.
                    Console.WriteLine(table & ": " & Scalar(Nothing, Nothing, "SELECT COUNT(*) FROM " & table & " WHERE JimushoID = @JimushoID AND NaibuID = @NewNaibuID", ctx, newNaibuID) & " rows")
                Next
            Case Else
                Console.Error.WriteLine("unknown call " & args(0))
                Return 2
        End Select
        Return 0
    End Function

    ''' <summary>The context of the calls whose business logic takes NkyUserContextData.</summary>
    Private Function NkyContext(ByVal ctx As UserContextData) As NkyUserContextData
        ' A fresh payroll context is built from the shared user context for each gateway call.
        Dim nky As New NkyUserContextData
        nky.SetUserContext(ctx)
        Return nky
    End Function

    ''' <summary>Runs <paramref name="work"/> in a transaction of its own, as the callers own theirs.</summary>
    Private Sub InTransaction(ByVal work As Action(Of SqlConnection, SqlTransaction))
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            ' The work gets this connection and transaction and must use both. Commands on this
            ' connection without the transaction would be refused by SqlClient.
            Dim trans As SqlTransaction = con.BeginTransaction()
            work(con, trans)
            ' Commit runs only if work returns normally. Otherwise the Using closes the connection
            ' with the transaction still open, and SQL Server rolls it back.
            trans.Commit()
        End Using
    End Sub

    Private Function Scalar(ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal sql As String, ByVal ctx As UserContextData, Optional ByVal newNaibuID As Integer = 0) As Object
        If con Is Nothing Then
            Using own As SqlConnection = Connection.Create("Pap05DB")
                own.Open()
                ' The recursive call runs on the connection opened here, with no transaction. The
                ' Using closes that connection after the value is returned.
                Return Scalar(own, Nothing, sql, ctx, newNaibuID)
            End Using
        End If
        Using cmd As New SqlCommand(sql, con, trans)
            cmd.Parameters.AddWithValue("@JimushoID", ctx.JimushoID)
            cmd.Parameters.AddWithValue("@NaibuID", ctx.Komonsaki.NaibuID)
            cmd.Parameters.AddWithValue("@NewNaibuID", newNaibuID)
            cmd.Parameters.AddWithValue("@UserID", ctx.User.UserID)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Prints every row of <paramref name="ds"/> with its non-empty values.</summary>
    Private Sub Print(ByVal ds As DataSet)
        For Each table As DataTable In ds.Tables
            Console.WriteLine(table.TableName & ": " & table.Rows.Count & " rows")
            For Each row As DataRow In table.Rows
                ' A value is shown only when it is not DBNull, not a byte array, and not an empty
                ' string once converted. A row with Name "A", an empty Memo and a binary column
                ' prints just "Name=A".
                Console.WriteLine("  " & String.Join(", ", table.Columns.Cast(Of DataColumn)(). _
                    Where(Function(c) Not IsDBNull(row(c)) AndAlso c.DataType IsNot GetType(Byte()) AndAlso CStr(row(c)) <> String.Empty). _
                    Select(Function(c) c.ColumnName & "=" & CStr(row(c)))))
            Next
        Next
    End Sub

End Module
