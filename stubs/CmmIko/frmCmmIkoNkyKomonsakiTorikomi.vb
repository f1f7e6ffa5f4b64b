' Stand-in for the suite's common data migration import (frmCmmIkoNkyKomonsakiTorikomi), which
' データ移行設定 (frmNkyDataIkoKomonsakiSelect) opens by name once it has written the old program's
' data as CSV files (Iko_0_Nky_<client>_*.CSV in the JalnorexOut folder). For each client written
' there it adds the client as the suite keeps one (M_CmmKomonsakiInfo from the client's
' M_CmmKomonsakiInfo CSV, whose fields are the table's columns in order, and its use of the
' payroll subsystem in M_CmmKomonsakiShoriKbn), reads the client's other CSV files into the
' tables of NkyDataIkoSelectData by position, runs the subsystem's import
' NkyDataIkoKomonsakiLogic.DataIko and says whether it succeeded.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

Public Class frmCmmIkoNkyKomonsakiTorikomi
    Inherits FormBase

    Private Const Prefix As String = "Iko_0_Nky_"
    Private Const InfoName As String = "_M_CmmKomonsakiInfo.CSV"
    Private ReadOnly m_list As New Label()
    Private ReadOnly m_start As New Button()

    Public Sub New()
        Me.Text = "顧問先取込"
        Me.ClientSize = New Drawing.Size(420, 200)
        m_list.SetBounds(20, 20, 380, 110)
        m_start.Text = "取込開始"
        m_start.SetBounds(140, 145, 140, 36)
        AddHandler m_start.Click, AddressOf Start_Click
        Me.Controls.Add(m_list)
        Me.Controls.Add(m_start)
    End Sub

    Private ReadOnly Property Folder As String
        Get
            Return Global.Jalnorex.Ixvorio.Common.Iko.Data.IkoIniFileData.DataIkoIni.GetJalnorexOutDirectoryPath()
        End Get
    End Property

    Private Function ClientIDs() As List(Of String)
        Dim ids As New List(Of String)
        If Directory.Exists(Folder) Then
            For Each file As String In Directory.GetFiles(Folder, Prefix & "*" & InfoName)
                Dim name As String = Path.GetFileName(file)
                ids.Add(name.Substring(Prefix.Length, name.Length - Prefix.Length - InfoName.Length))
            Next
        End If
        Return ids
    End Function

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        m_list.Text = "取込む顧問先: " & String.Join(", ", ClientIDs())
    End Sub

    Private Sub Start_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim done As New List(Of String)
        Try
            For Each id As String In ClientIDs()
                Dim ctx As UserContextData = FormController.Instance.Copy2NewUserContext(Me.UserContext)
                AddClient(ctx, Lines(Prefix & id & InfoName)(0))
                If Not New NkyDataIkoKomonsakiLogic().DataIko(ctx, ReadData(id, ctx)) Then
                    Throw New InvalidOperationException("顧問先 " & id & " のデータ移行に失敗しました。")
                End If
                done.Add(id & " " & ctx.Komonsaki.Name)
            Next
        Catch ex As Exception
            UIUtil.ShowErrorMessage("データ移行に失敗しました。", ex)
            Exit Sub
        End Try
        UIUtil.ShowInfomationMessage("データ移行が完了しました。" & vbCrLf & String.Join(vbCrLf, done))
        Me.Close()
    End Sub

    Private Function Lines(ByVal fileName As String) As String()
        Return File.ReadAllLines(Path.Combine(Folder, fileName), System.Text.Encoding.GetEncoding("Shift_JIS"))
    End Function

    ''' <summary>Adds the client of the CSV line to the office of ctx (or takes the client of that code and year that is there), and makes ctx the client's.</summary>
    Private Sub AddClient(ByVal ctx As UserContextData, ByVal line As String)
        Dim fields() As String = line.Split(ControlChars.Tab)
        Dim values As New Dictionary(Of String, Object)
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Dim columns As DataColumnCollection = Query(con, "SELECT TOP 0 * FROM M_CmmKomonsakiInfo").Columns
            For i As Integer = 2 To Math.Min(fields.Length, columns.Count) - 1
                If fields(i).Trim() <> "" Then values(columns(i).ColumnName) = Convert.ChangeType(fields(i).Trim(), columns(i).DataType)
            Next
            Dim toDate As Date = CDate(values("ToJigyoNendo"))
            If Not values.ContainsKey("ShimebiMonth") Then values("ShimebiMonth") = toDate.Month
            If Not values.ContainsKey("ShimebiDay") Then values("ShimebiDay") = toDate.Day
            values("JimushoID") = ctx.JimushoID
            values("LastUpdateUserID") = ctx.User.UserID

            Dim found As DataTable = Query(con, "SELECT NaibuID FROM M_CmmKomonsakiInfo WHERE JimushoID = @JimushoID AND KomonsakiID = @KomonsakiID AND FromJigyoNendo = @FromJigyoNendo", _
                                           "@JimushoID", ctx.JimushoID, "@KomonsakiID", values("KomonsakiID"), "@FromJigyoNendo", values("FromJigyoNendo"))
            If found.Rows.Count > 0 Then
                values("NaibuID") = found.Rows(0)(0)
            Else
                values("NaibuID") = CInt(Query(con, "SELECT ISNULL(MAX(NaibuID), 0) + 1 FROM M_CmmKomonsakiInfo WHERE JimushoID = @JimushoID", "@JimushoID", ctx.JimushoID).Rows(0)(0))
                Dim names As New List(Of String)(values.Keys)
                Execute(con, String.Format("INSERT INTO M_CmmKomonsakiInfo ({0}) VALUES (@{1})", String.Join(", ", names), String.Join(", @", names)), values)
                Execute(con, "INSERT INTO M_CmmKomonsakiShoriKbn (JimushoID, NaibuID, FromJigyoNendo, ToJigyoNendo, SubSystemUseFlg, SubSystemID, LastUpdateUserID) " & _
                        "VALUES (@JimushoID, @NaibuID, @FromJigyoNendo, @ToJigyoNendo, 1, 'Nky', @LastUpdateUserID)", values)
            End If
        End Using

        With ctx.Komonsaki
            .NaibuID = CInt(values("NaibuID"))
            .KomonsakiID = CStr(values("KomonsakiID"))
            .Name = CStr(values("KomonsakiName"))
            .FromBasicJigyoNendo = CDate(values("FromJigyoNendo"))
            .ToBasicJigyoNendo = CDate(values("ToJigyoNendo"))
            .FromJigyoNendo = .FromBasicJigyoNendo
            .ToJigyoNendo = .ToBasicJigyoNendo
            .ShimebiMonth = CInt(values("ShimebiMonth"))
            .ShimebiDay = CInt(values("ShimebiDay"))
        End With
        ctx.SubSystemVersion = ctx.Komonsaki.FromJigyoNendo.Year
    End Sub

    ''' <summary>The client's CSV files read into the tables of NkyDataIkoSelectData by position (Iko_0_Nky_&lt;id&gt;_ESKYUYO203.CSV into NkyDataIkoESKYUYO2Data), in the client of ctx.</summary>
    Private Function ReadData(ByVal id As String, ByVal ctx As UserContextData) As NkyDataIkoSelectData
        Dim data As New NkyDataIkoSelectData()
        For Each file As String In Directory.GetFiles(Folder, Prefix & id & "_*.CSV")
            Dim name As String = Path.GetFileNameWithoutExtension(file).Substring((Prefix & id & "_").Length)
            Dim ds As DataSet = data.FindDataset("NkyDataIko" & name & "Data")
            If ds Is Nothing AndAlso name.Length > 2 Then
                name = name.Substring(0, name.Length - 2)
                ds = data.FindDataset("NkyDataIko" & name & "Data")
            End If
            If ds Is Nothing Then Continue For
            Dim table As DataTable = If(ds.Tables.Contains(name), ds.Tables(name), ds.Tables(0))
            For Each line As String In Lines(Path.GetFileName(file))
                Dim fields() As String = line.Split(ControlChars.Tab)
                Dim row As DataRow = table.NewRow()
                For i As Integer = 0 To Math.Min(fields.Length, table.Columns.Count) - 1
                    If fields(i) <> "" Then row(i) = fields(i)
                Next
                row("JimushoID") = ctx.JimushoID
                row("NaibuID") = ctx.Komonsaki.NaibuID
                table.Rows.Add(row)
            Next
        Next
        Return data
    End Function

    Private Shared Function Query(ByVal con As SqlConnection, ByVal sql As String, ByVal ParamArray nameValues() As Object) As DataTable
        Using cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To nameValues.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(nameValues(i)), nameValues(i + 1))
            Next
            Dim table As New DataTable()
            Using adapter As New SqlDataAdapter(cmd)
                adapter.FillSchema(table, SchemaType.Source)
                adapter.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Private Shared Sub Execute(ByVal con As SqlConnection, ByVal sql As String, ByVal values As Dictionary(Of String, Object))
        Using cmd As New SqlCommand(sql, con)
            For Each pair As KeyValuePair(Of String, Object) In values
                If sql.Contains("@" & pair.Key & ",") OrElse sql.Contains("@" & pair.Key & ")") Then cmd.Parameters.AddWithValue("@" & pair.Key, pair.Value)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
