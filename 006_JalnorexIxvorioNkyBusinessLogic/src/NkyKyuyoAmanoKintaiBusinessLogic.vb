' Maps each item in the "AmanoLayout" table, keyed by KoumokuKbn and KoumokuID, to up to five
' AmanoKoumokuID values for one KoyouKbnID. Loading and saving go through
' NkyKyuyoAmanoKintaiResultDac, while this class edits the layout rows in memory inside
' NkyKyuyoAmanoKintaiResultData. DefaultSet and KoyoFukusha both blank the five AmanoKoumokuID
' columns on every row, then refill the rows that match. DefaultSet refills from the built-in
' tables filled in the constructor, and KoyoFukusha refills from another KoyouKbnID's stored
' layout. Edits made by either method reach the database only when SetData runs, because SetData
' copies the rows into a typed dataset before DeleteInsertData.
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.5.2")> _
Public Class NkyKyuyoAmanoKintaiBusinessLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "Enumアマノデフォルト設定用"
    ''' <summary>
    ''' Column positions inside each default table: 0 and 1 form the lookup key, and 2 to 6 hold the
    ''' five values written to AmanoKoumokuID1 to AmanoKoumokuID5.
    ''' </summary>
    Private Enum defaultIndex
        KoumokuKbn = 0
        KoumokuID = 1
        AmanoKoumokuID1 = 2
        AmanoKoumokuID2 = 3
        AmanoKoumokuID3 = 4
        AmanoKoumokuID4 = 5
        AmanoKoumokuID5 = 6
    End Enum
    ''' <summary>
    ''' Bounds are inclusive, so New Object(9, 6) gives 10 rows by 7 columns, which matches the
    ''' seven enum positions 0 to 6. The constructor fills every cell, so no cell is left as
    ''' Nothing.
    ''' </summary>
    Private shainDefault(,) As Object = New Object(9, 6) {}
    Private partDefault(,) As Object = New Object(9, 6) {}
    ''' <summary>
    ''' Has 7 rows (0 to 6) instead of 10, so this table covers fewer KoumokuKbn/KoumokuID pairs
    ''' than the other two.
    ''' </summary>
    Private arubaitoDefault(,) As Object = New Object(6, 6) {}
#End Region

    ''' <summary>
    ''' Fills the three default tables for each instance. DBNull.Value marks an unused slot, so that
    ''' DefaultSet can copy every cell straight into a DataRow column.
    ''' </summary>
    Public Sub New()

        '社員デフォルト設定格納
        shainDefault(0, defaultIndex.KoumokuKbn) = 1
        shainDefault(0, defaultIndex.KoumokuID) = 1
        ' Row 0 maps KoumokuKbn 1 / KoumokuID 1 to a single value, and AmanoKoumokuID2 to
        ' AmanoKoumokuID5 stay DBNull.
        shainDefault(0, defaultIndex.AmanoKoumokuID1) = 1
        shainDefault(0, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(0, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(0, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(0, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(1, defaultIndex.KoumokuKbn) = 1
        shainDefault(1, defaultIndex.KoumokuID) = 4
        shainDefault(1, defaultIndex.AmanoKoumokuID1) = 13
        shainDefault(1, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(1, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(1, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(1, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(2, defaultIndex.KoumokuKbn) = 1
        shainDefault(2, defaultIndex.KoumokuID) = 5
        shainDefault(2, defaultIndex.AmanoKoumokuID1) = 15
        shainDefault(2, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(2, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(2, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(2, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(3, defaultIndex.KoumokuKbn) = 1
        shainDefault(3, defaultIndex.KoumokuID) = 6
        shainDefault(3, defaultIndex.AmanoKoumokuID1) = 16
        ' This row fills two slots. After DefaultSet, the layout row with KoumokuKbn 1 and
        ' KoumokuID 6 gets AmanoKoumokuID1 = 16 and AmanoKoumokuID2 = 18, and the rest are DBNull.
        shainDefault(3, defaultIndex.AmanoKoumokuID2) = 18
        shainDefault(3, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(3, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(3, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(4, defaultIndex.KoumokuKbn) = 1
        shainDefault(4, defaultIndex.KoumokuID) = 7
        shainDefault(4, defaultIndex.AmanoKoumokuID1) = 17
        shainDefault(4, defaultIndex.AmanoKoumokuID2) = 19
        shainDefault(4, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(4, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(4, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(5, defaultIndex.KoumokuKbn) = 1
        shainDefault(5, defaultIndex.KoumokuID) = 9
        shainDefault(5, defaultIndex.AmanoKoumokuID1) = 5
        shainDefault(5, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(5, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(5, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(5, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(6, defaultIndex.KoumokuKbn) = 1
        shainDefault(6, defaultIndex.KoumokuID) = 10
        shainDefault(6, defaultIndex.AmanoKoumokuID1) = 20
        shainDefault(6, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(6, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(6, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(6, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(7, defaultIndex.KoumokuKbn) = 1
        shainDefault(7, defaultIndex.KoumokuID) = 2
        ' This key fills three slots (2, 3, 4), and the same triple appears in all three default
        ' tables.
        shainDefault(7, defaultIndex.AmanoKoumokuID1) = 2
        shainDefault(7, defaultIndex.AmanoKoumokuID2) = 3
        shainDefault(7, defaultIndex.AmanoKoumokuID3) = 4
        shainDefault(7, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(7, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        ' Rows 8 and 9 use KoumokuKbn 6, and the part and arubaito tables repeat them with the
        ' same values. The filter matches KoumokuKbn as text, so this row selects layout rows
        ' where KoumokuKbn = '6'.
        shainDefault(8, defaultIndex.KoumokuKbn) = 6
        shainDefault(8, defaultIndex.KoumokuID) = 3
        shainDefault(8, defaultIndex.AmanoKoumokuID1) = 6
        shainDefault(8, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(8, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(8, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(8, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        shainDefault(9, defaultIndex.KoumokuKbn) = 6
        shainDefault(9, defaultIndex.KoumokuID) = 4
        shainDefault(9, defaultIndex.AmanoKoumokuID1) = 70
        shainDefault(9, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        shainDefault(9, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        shainDefault(9, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        shainDefault(9, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        'パートデフォルト設定格納
        partDefault(0, defaultIndex.KoumokuKbn) = 1
        partDefault(0, defaultIndex.KoumokuID) = 1
        partDefault(0, defaultIndex.AmanoKoumokuID1) = 1
        partDefault(0, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(0, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(0, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(0, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(1, defaultIndex.KoumokuKbn) = 1
        partDefault(1, defaultIndex.KoumokuID) = 4
        partDefault(1, defaultIndex.AmanoKoumokuID1) = 23
        partDefault(1, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(1, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(1, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(1, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(2, defaultIndex.KoumokuKbn) = 1
        partDefault(2, defaultIndex.KoumokuID) = 5
        partDefault(2, defaultIndex.AmanoKoumokuID1) = 25
        partDefault(2, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(2, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(2, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(2, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(3, defaultIndex.KoumokuKbn) = 1
        partDefault(3, defaultIndex.KoumokuID) = 6
        partDefault(3, defaultIndex.AmanoKoumokuID1) = 26
        partDefault(3, defaultIndex.AmanoKoumokuID2) = 28
        partDefault(3, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(3, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(3, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(4, defaultIndex.KoumokuKbn) = 1
        partDefault(4, defaultIndex.KoumokuID) = 7
        partDefault(4, defaultIndex.AmanoKoumokuID1) = 27
        partDefault(4, defaultIndex.AmanoKoumokuID2) = 29
        partDefault(4, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(4, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(4, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(5, defaultIndex.KoumokuKbn) = 1
        partDefault(5, defaultIndex.KoumokuID) = 9
        partDefault(5, defaultIndex.AmanoKoumokuID1) = 5
        partDefault(5, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(5, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(5, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(5, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(6, defaultIndex.KoumokuKbn) = 1
        partDefault(6, defaultIndex.KoumokuID) = 2
        partDefault(6, defaultIndex.AmanoKoumokuID1) = 2
        partDefault(6, defaultIndex.AmanoKoumokuID2) = 3
        partDefault(6, defaultIndex.AmanoKoumokuID3) = 4
        partDefault(6, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(6, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(7, defaultIndex.KoumokuKbn) = 1
        partDefault(7, defaultIndex.KoumokuID) = 3
        ' Unlike shainDefault, which has no KoumokuKbn 1 / KoumokuID 3 row, the part table maps
        ' that key to 22.
        partDefault(7, defaultIndex.AmanoKoumokuID1) = 22
        partDefault(7, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(7, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(7, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(7, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(8, defaultIndex.KoumokuKbn) = 6
        partDefault(8, defaultIndex.KoumokuID) = 3
        partDefault(8, defaultIndex.AmanoKoumokuID1) = 6
        partDefault(8, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(8, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(8, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(8, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        partDefault(9, defaultIndex.KoumokuKbn) = 6
        partDefault(9, defaultIndex.KoumokuID) = 4
        partDefault(9, defaultIndex.AmanoKoumokuID1) = 70
        partDefault(9, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        partDefault(9, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        partDefault(9, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        partDefault(9, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        'アルバイトデフォルト設定格納
        arubaitoDefault(0, defaultIndex.KoumokuKbn) = 1
        arubaitoDefault(0, defaultIndex.KoumokuID) = 1
        arubaitoDefault(0, defaultIndex.AmanoKoumokuID1) = 1
        arubaitoDefault(0, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        arubaitoDefault(0, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        arubaitoDefault(0, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        arubaitoDefault(0, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        arubaitoDefault(1, defaultIndex.KoumokuKbn) = 1
        arubaitoDefault(1, defaultIndex.KoumokuID) = 6
        ' This is the only default row that fills all five slots, with values 36 to 40.
        arubaitoDefault(1, defaultIndex.AmanoKoumokuID1) = 36
        arubaitoDefault(1, defaultIndex.AmanoKoumokuID2) = 37
        arubaitoDefault(1, defaultIndex.AmanoKoumokuID3) = 38
        arubaitoDefault(1, defaultIndex.AmanoKoumokuID4) = 39
        arubaitoDefault(1, defaultIndex.AmanoKoumokuID5) = 40

        arubaitoDefault(2, defaultIndex.KoumokuKbn) = 1
        arubaitoDefault(2, defaultIndex.KoumokuID) = 9
        arubaitoDefault(2, defaultIndex.AmanoKoumokuID1) = 5
        arubaitoDefault(2, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        arubaitoDefault(2, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        arubaitoDefault(2, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        arubaitoDefault(2, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        arubaitoDefault(3, defaultIndex.KoumokuKbn) = 1
        arubaitoDefault(3, defaultIndex.KoumokuID) = 2
        arubaitoDefault(3, defaultIndex.AmanoKoumokuID1) = 2
        arubaitoDefault(3, defaultIndex.AmanoKoumokuID2) = 3
        arubaitoDefault(3, defaultIndex.AmanoKoumokuID3) = 4
        arubaitoDefault(3, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        arubaitoDefault(3, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        arubaitoDefault(4, defaultIndex.KoumokuKbn) = 1
        arubaitoDefault(4, defaultIndex.KoumokuID) = 3
        arubaitoDefault(4, defaultIndex.AmanoKoumokuID1) = 31
        arubaitoDefault(4, defaultIndex.AmanoKoumokuID2) = 32
        arubaitoDefault(4, defaultIndex.AmanoKoumokuID3) = 33
        arubaitoDefault(4, defaultIndex.AmanoKoumokuID4) = 34
        arubaitoDefault(4, defaultIndex.AmanoKoumokuID5) = 35

        arubaitoDefault(5, defaultIndex.KoumokuKbn) = 6
        arubaitoDefault(5, defaultIndex.KoumokuID) = 3
        arubaitoDefault(5, defaultIndex.AmanoKoumokuID1) = 6
        arubaitoDefault(5, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        arubaitoDefault(5, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        arubaitoDefault(5, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        arubaitoDefault(5, defaultIndex.AmanoKoumokuID5) = DBNull.Value

        arubaitoDefault(6, defaultIndex.KoumokuKbn) = 6
        arubaitoDefault(6, defaultIndex.KoumokuID) = 4
        arubaitoDefault(6, defaultIndex.AmanoKoumokuID1) = 70
        arubaitoDefault(6, defaultIndex.AmanoKoumokuID2) = DBNull.Value
        arubaitoDefault(6, defaultIndex.AmanoKoumokuID3) = DBNull.Value
        arubaitoDefault(6, defaultIndex.AmanoKoumokuID4) = DBNull.Value
        arubaitoDefault(6, defaultIndex.AmanoKoumokuID5) = DBNull.Value

    End Sub

    Public Function GetCommonData(ByVal usercontext As NkyUserContextData) As NkyKyuyoAmanoKintaiResultData

        ' Passes the call straight to the data-access layer, with no processing here.
        Dim ac As New NkyKyuyoAmanoKintaiResultDac
        Return ac.SelectCommonData(usercontext)

    End Function

    Public Function GetLayoutData(ByVal usercontext As NkyUserContextData, ByVal KoyouKbnID As Integer) As DataSet

        ' Also used by KoyoFukusha to read another KoyouKbnID's layout as the copy source. The
        ' result must contain a table named "AmanoLayout" for that method to work.
        Dim ac As New NkyKyuyoAmanoKintaiResultDac
        Return ac.SelectLayoutData(usercontext, KoyouKbnID)

    End Function

    ''' <summary>
    ''' Method   : SetData
    ''' </summary>
    Public Sub SetData(ByVal usercontext As NkyUserContextData, ByVal KoyouKbnID As Integer, _
                       ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData, ByVal IsFormClose As Boolean)

        ' Before saving, the rows of the untyped "AmanoLayout" table must be moved into the typed
        ' NkyKyuyoAmanoLayoutData held by the same result object.
        Dim ac As New NkyKyuyoAmanoKintaiResultDac

        'DataSetName合わせのため、レイアウトデータのテーブル名を変更
        Dim layout As New NkyKyuyoAmanoLayoutData
        ' Copies the rows one by one in their original order. Each column is read by its source
        ' name and written to the property with the N prefix.
        For cnt As Integer = 0 To AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Rows.Count - 1
            Dim dr As DataRow
            dr = AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Rows(cnt)
            Dim newr As NkyKyuyoAmanoLayoutData.M_NkyKyuyoAmanoLayoutRow
            newr = layout.M_NkyKyuyoAmanoLayout.NewM_NkyKyuyoAmanoLayoutRow
            ' Assigns the raw column values without conversion, so each source value must suit the
            ' type of its typed column.
            newr.NJimushoID = dr("JimushoID")
            newr.NNaibuID = dr("NaibuID")
            newr.NKoyouKbnID = dr("KoyouKbnID")
            newr.NStartYmd = dr("StartYmd")
            newr.NEndYmd = dr("EndYmd")
            newr.NKoumokuKbn = dr("KoumokuKbn")
            newr.NKoumokuID = dr("KoumokuID")
            newr.NAmanoKoumokuID1 = dr("AmanoKoumokuID1")
            newr.NAmanoKoumokuID2 = dr("AmanoKoumokuID2")
            newr.NAmanoKoumokuID3 = dr("AmanoKoumokuID3")
            newr.NAmanoKoumokuID4 = dr("AmanoKoumokuID4")
            newr.NAmanoKoumokuID5 = dr("AmanoKoumokuID5")
            layout.M_NkyKyuyoAmanoLayout.AddM_NkyKyuyoAmanoLayoutRow(newr)
        Next
        ' A new layout object is built on each call, so this replaces whatever
        ' NkyKyuyoAmanoLayoutData the caller passed in rather than adding to it.
        AmanoKintaiData.NkyKyuyoAmanoLayoutData = layout

        ' The save receives both the edited untyped table and the typed copy made above, together
        ' with IsFormClose, so the copy has to be complete before this call.
        ac.DeleteInsertData(usercontext, KoyouKbnID, AmanoKintaiData, IsFormClose)

    End Sub

    ''' <summary>
    ''' Changes the passed-in AmanoKintaiData in place and returns that same object. usercontext is
    ''' not used here.
    ''' </summary>
    Public Function DefaultSet(ByVal usercontext As NkyUserContextData, ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData, _
                               ByVal InitKbn As String _
                               ) As NkyKyuyoAmanoKintaiResultData

        'デフォルト選択前に一度、全てクリア
        For Each dr As DataRow In AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Rows
            ' Clearing first means that any layout row with no matching default row ends up with
            ' all five values as DBNull, rather than keeping its old mapping.
            dr("AmanoKoumokuID1") = DBNull.Value
            dr("AmanoKoumokuID2") = DBNull.Value
            dr("AmanoKoumokuID3") = DBNull.Value
            dr("AmanoKoumokuID4") = DBNull.Value
            dr("AmanoKoumokuID5") = DBNull.Value
        Next

        Dim cmbDefault(,) As Object
        ' Only "1", "2" and "3" select a table, so callers are expected to pass one of these three
        ' values.
        Select Case InitKbn
            Case "1"
                cmbDefault = shainDefault

            Case "2"
                cmbDefault = partDefault

            Case "3"
                cmbDefault = arubaitoDefault

        End Select

        ' GetLength(0) is the row count of the chosen table: 10 for "1" and "2", and 7 for "3".
        For cnt1 As Integer = 0 To cmbDefault.GetLength(0) - 1

            ' The filter quotes KoumokuKbn but not KoumokuID. For shainDefault row 9 it becomes
            ' "KoumokuKbn = '6' AND KoumokuID = 4".
            Dim keys() As DataRow = AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Select( _
                                        String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", _
                                                      NStr(cmbDefault(cnt1, defaultIndex.KoumokuKbn)), _
                                                      NInt(cmbDefault(cnt1, defaultIndex.KoumokuID))))

            ' A default whose key has no layout row is skipped. If several rows share the key,
            ' only the first one returned by Select is set.
            If 0 < keys.Length Then
                ' Using the row from the filter example above, AmanoKoumokuID1 becomes 70, and
                ' DBNull is copied into columns 2 to 5, which were already blank after the
                ' clearing loop.
                keys(0)("AmanoKoumokuID1") = cmbDefault(cnt1, defaultIndex.AmanoKoumokuID1)
                keys(0)("AmanoKoumokuID2") = cmbDefault(cnt1, defaultIndex.AmanoKoumokuID2)
                keys(0)("AmanoKoumokuID3") = cmbDefault(cnt1, defaultIndex.AmanoKoumokuID3)
                keys(0)("AmanoKoumokuID4") = cmbDefault(cnt1, defaultIndex.AmanoKoumokuID4)
                keys(0)("AmanoKoumokuID5") = cmbDefault(cnt1, defaultIndex.AmanoKoumokuID5)
            End If
        Next

        ' Returns the same object that was passed in, now changed in place.
        Return AmanoKintaiData
    End Function

    ''' <summary>
    ''' Replaces the current mapping with the one stored for KoyouKbnID, which is the source
    ''' category and not the one being edited. The result object is changed in place and also
    ''' returned.
    ''' </summary>
    Public Function KoyoFukusha(ByVal usercontext As NkyUserContextData, ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData, _
                                ByVal KoyouKbnID As Integer) As NkyKyuyoAmanoKintaiResultData

        'コピー前に一度、クリア
        For Each dr As DataRow In AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Rows
            ' Clearing first means that items missing from the source layout end up with all five
            ' values blank rather than keeping their previous values.
            dr("AmanoKoumokuID1") = DBNull.Value
            dr("AmanoKoumokuID2") = DBNull.Value
            dr("AmanoKoumokuID3") = DBNull.Value
            dr("AmanoKoumokuID4") = DBNull.Value
            dr("AmanoKoumokuID5") = DBNull.Value
        Next

        'コピー元データ取得
        Dim CopyData As DataSet = GetLayoutData(usercontext, KoyouKbnID)

        ' Loops over the source rows rather than the target rows, so source rows with no matching
        ' key in the target are ignored.
        For cnt As Integer = 0 To CopyData.Tables("AmanoLayout").Rows.Count - 1

            ' Builds the same key filter as DefaultSet, using the source row's KoumokuKbn as
            ' quoted text and its KoumokuID as a number.
            Dim keys() As DataRow = AmanoKintaiData.NkyAmanoLayoutData.Tables("AmanoLayout").Select( _
                                   String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", _
                                                 NStr(CopyData.Tables("AmanoLayout").Rows(cnt)("KoumokuKbn")), _
                                                 NInt(CopyData.Tables("AmanoLayout").Rows(cnt)("KoumokuID"))))


            ' Only the first matching target row is written, and all five columns are copied as
            ' they are, including DBNull values.
            If 0 < keys.Length Then

                keys(0)("AmanoKoumokuID1") = CopyData.Tables("AmanoLayout").Rows(cnt)("AmanoKoumokuID1")
                keys(0)("AmanoKoumokuID2") = CopyData.Tables("AmanoLayout").Rows(cnt)("AmanoKoumokuID2")
                keys(0)("AmanoKoumokuID3") = CopyData.Tables("AmanoLayout").Rows(cnt)("AmanoKoumokuID3")
                keys(0)("AmanoKoumokuID4") = CopyData.Tables("AmanoLayout").Rows(cnt)("AmanoKoumokuID4")
                keys(0)("AmanoKoumokuID5") = CopyData.Tables("AmanoLayout").Rows(cnt)("AmanoKoumokuID5")

            End If
        Next

        ' The source DataSet is only needed for this copy, so it is released once every matching
        ' target row has its values.
        CopyData.Dispose()

        ' The caller gets back its own object with the copied values. Nothing is saved until
        ' SetData runs.
        Return AmanoKintaiData

    End Function

End Class
