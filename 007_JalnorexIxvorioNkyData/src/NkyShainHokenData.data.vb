' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainHokenData
    ''' <summary>
    ''' Cached typed reference to the table registered under "M_NkyShainHoken". Clone relies on
    ''' InitVars to point it at the copy's table.
    ''' </summary>
    Private tableM_NkyShainHoken As M_NkyShainHokenDataTable

    ''' <summary>
    ''' Builds the schema between BeginInit and EndInit. InitClass adds one table, so a fresh
    ''' instance holds M_NkyShainHoken and nothing else.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field, not a fresh lookup, so it reflects the table bound by the last
    ''' InitClass or InitVars.
    ''' </summary>
    Public ReadOnly Property M_NkyShainHoken() As M_NkyShainHokenDataTable
        Get
            Return Me.tableM_NkyShainHoken
        End Get
    End Property

    ''' <summary>
    ''' Copies the structure through the base Clone, then calls InitVars on the copy so its
    ''' M_NkyShainHoken property returns the copy's own table.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainHokenData = CType(MyBase.Clone(), NkyShainHokenData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds the field by name. With no table of that name the field becomes Nothing and the
    ''' table's InitVars is skipped. A same-named table of another class makes CType throw
    ''' InvalidCastException. The string must stay equal to the TableName set in the table
    ''' constructor.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableM_NkyShainHoken = CType(MyBase.Tables("M_NkyShainHoken"), M_NkyShainHokenDataTable)
        If Me.tableM_NkyShainHoken IsNot Nothing Then
            Me.tableM_NkyShainHoken.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Sets DataSetName and registers the table. Tables.Add raises DuplicateNameException if a
    ''' table named M_NkyShainHoken is already present, so this belongs to construction only.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyShainHokenData"
        Me.tableM_NkyShainHoken = New M_NkyShainHokenDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainHoken)
    End Sub

    ''' <summary>
    ''' Handler signature taking the row change arguments defined at the end of this file: sender is
    ''' the raising object and e carries the affected row and the action.
    ''' </summary>
    Public Delegate Sub M_NkyShainHokenRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainHokenRowChangeEvent)

    Partial Public Class M_NkyShainHokenDataTable
        ''' <summary>
        ''' Column fields are private and reached through the read-only ...Column getters below, so
        ''' callers can read the columns but not replace them.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        ''' <summary>
        ''' Columns come in ...ShutokuYmd/...SoshitsuYmd pairs for Kenpo, Kaigo, Kounen, Kikin and
        ''' Koyou. The row class below gives null helpers for KenpoSoshitsuYmd, KenpoCode and both
        ''' columns of the Kaigo, Kounen, Kikin and Koyou pairs.
        ''' </summary>
        Private columnKenpoShutokuYmd As Global.System.Data.DataColumn

        Private columnKenpoSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKenpoCode As Global.System.Data.DataColumn

        Private columnKaigoShutokuYmd As Global.System.Data.DataColumn

        Private columnKaigoSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKounenShutokuYmd As Global.System.Data.DataColumn

        Private columnKounenSoshitsuYmd As Global.System.Data.DataColumn

        ''' <summary>
        ''' KounenCode is split into two columns and KoyouHihokenshaCode further down into three.
        ''' Each part is its own column and is read and written separately.
        ''' </summary>
        Private columnKounenCode1 As Global.System.Data.DataColumn

        Private columnKounenCode2 As Global.System.Data.DataColumn

        Private columnKikinShutokuYmd As Global.System.Data.DataColumn

        Private columnKikinSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKikinKanyushaCode As Global.System.Data.DataColumn

        Private columnKoyouShutokuYmd As Global.System.Data.DataColumn

        Private columnKoyouSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKoyouHihokenshaCode1 As Global.System.Data.DataColumn

        Private columnKoyouHihokenshaCode2 As Global.System.Data.DataColumn

        Private columnKoyouHihokenshaCode3 As Global.System.Data.DataColumn

        Private columnYakushokuKbn As Global.System.Data.DataColumn

        Private columnRousaiTaishoshaKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' From here the columns group by prefix: Shutoku, Soshitsu, Santei, Geppen and Shoyo.
        ''' Several groups end with a Sonota column paired with a SonotaComment column, and
        ''' ShutokuAddress likewise pairs with ShutokuAddressComment.
        ''' </summary>
        Private columnShutokuAge70 As Global.System.Data.DataColumn

        Private columnShutokuMoreThanTwo As Global.System.Data.DataColumn

        Private columnShutokuKeizoku As Global.System.Data.DataColumn

        Private columnShutokuSonota As Global.System.Data.DataColumn

        Private columnShutokuSonotaComment As Global.System.Data.DataColumn

        Private columnShutokuAddress As Global.System.Data.DataColumn

        Private columnShutokuAddressComment As Global.System.Data.DataColumn

        Private columnSoshitsuTaishoku As Global.System.Data.DataColumn

        ''' <summary>
        ''' SoshitsuTaishoku and SoshitsuShibo each have a companion ...Date column directly after
        ''' them.
        ''' </summary>
        Private columnSoshitsuTaishokuDate As Global.System.Data.DataColumn

        Private columnSoshitsuShibo As Global.System.Data.DataColumn

        Private columnSoshitsuShiboDate As Global.System.Data.DataColumn

        Private columnSoshitsuAge75 As Global.System.Data.DataColumn

        Private columnSoshitsuShogai As Global.System.Data.DataColumn

        Private columnSoshitsuShakaiHosho As Global.System.Data.DataColumn

        Private columnSoshitsuMoreThanTwo As Global.System.Data.DataColumn

        Private columnSoshitsuKeizoku As Global.System.Data.DataColumn

        Private columnSoshitsuSonota As Global.System.Data.DataColumn

        Private columnSoshitsuSonotaComment As Global.System.Data.DataColumn

        Private columnSoshitsuKaishuTempu As Global.System.Data.DataColumn

        Private columnSoshitsuKaishuFuno As Global.System.Data.DataColumn

        Private columnSoshitsuKaishuMesshitsu As Global.System.Data.DataColumn

        Private columnSoshitsuAge70 As Global.System.Data.DataColumn

        Private columnSoshitsuFugaitoDate As Global.System.Data.DataColumn

        ''' <summary>
        ''' The Santei and Geppen groups both start with a SokyuMonth column and, like Shutoku and
        ''' Shoyo, carry Age70 and MoreThanTwo columns. Soshitsu has MoreThanTwo, Age70 and, alone
        ''' among the groups, an Age75 column.
        ''' </summary>
        Private columnSanteiSokyuMonth As Global.System.Data.DataColumn

        Private columnSanteiAge70 As Global.System.Data.DataColumn

        Private columnSanteiSanteiMonth As Global.System.Data.DataColumn

        Private columnSanteiMoreThanTwo As Global.System.Data.DataColumn

        Private columnSanteiGeppenYotei As Global.System.Data.DataColumn

        Private columnSanteiNyusha As Global.System.Data.DataColumn

        Private columnSanteiKyuka As Global.System.Data.DataColumn

        Private columnSanteiNenkan As Global.System.Data.DataColumn

        Private columnSanteiPartTime As Global.System.Data.DataColumn

        Private columnSanteiShortTime As Global.System.Data.DataColumn

        Private columnSanteiSonota As Global.System.Data.DataColumn

        Private columnSanteiSonotaComment As Global.System.Data.DataColumn

        Private columnGeppenSokyuMonth As Global.System.Data.DataColumn

        Private columnGeppenAge70 As Global.System.Data.DataColumn

        Private columnGeppenMoreThanTwo As Global.System.Data.DataColumn

        Private columnGeppenShortTime As Global.System.Data.DataColumn

        Private columnGeppenShokokyu As Global.System.Data.DataColumn

        Private columnGeppenShokokyuComment As Global.System.Data.DataColumn

        Private columnGeppenKenpoGeppen As Global.System.Data.DataColumn

        Private columnGeppenSonota As Global.System.Data.DataColumn

        Private columnGeppenSonotaComment As Global.System.Data.DataColumn

        Private columnShoyoAge70 As Global.System.Data.DataColumn

        Private columnShoyoMoreThanTwo As Global.System.Data.DataColumn

        Private columnShoyoShoyoGassan As Global.System.Data.DataColumn

        Private columnShoyoFirstDate As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is assigned before setup so it equals the name the data set's InitVars looks
        ''' for. If the two strings differ, a cloned data set's field becomes Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainHoken"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' The ...Column getters return the private fields unchanged. The row helpers below read
        ''' ColumnName through them, so a getter returning Nothing would make those helpers throw
        ''' NullReferenceException.
        ''' </summary>
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Public ReadOnly Property KenpoShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KenpoSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KenpoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoCode
            End Get
        End Property

        Public ReadOnly Property KaigoShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaigoShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KaigoSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaigoSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KounenShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KounenSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KounenCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenCode1
            End Get
        End Property

        Public ReadOnly Property KounenCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenCode2
            End Get
        End Property

        Public ReadOnly Property KikinShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KikinSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KikinKanyushaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinKanyushaCode
            End Get
        End Property

        Public ReadOnly Property KoyouShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KoyouSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KoyouHihokenshaCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouHihokenshaCode1
            End Get
        End Property

        Public ReadOnly Property KoyouHihokenshaCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouHihokenshaCode2
            End Get
        End Property

        Public ReadOnly Property KoyouHihokenshaCode3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouHihokenshaCode3
            End Get
        End Property

        Public ReadOnly Property YakushokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuKbn
            End Get
        End Property

        Public ReadOnly Property RousaiTaishoshaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRousaiTaishoshaKbn
            End Get
        End Property

        Public ReadOnly Property ShutokuAge70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuAge70
            End Get
        End Property

        Public ReadOnly Property ShutokuMoreThanTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuMoreThanTwo
            End Get
        End Property

        Public ReadOnly Property ShutokuKeizokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuKeizoku
            End Get
        End Property

        Public ReadOnly Property ShutokuSonotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuSonota
            End Get
        End Property

        Public ReadOnly Property ShutokuSonotaCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuSonotaComment
            End Get
        End Property

        Public ReadOnly Property ShutokuAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuAddress
            End Get
        End Property

        Public ReadOnly Property ShutokuAddressCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutokuAddressComment
            End Get
        End Property

        Public ReadOnly Property SoshitsuTaishokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuTaishoku
            End Get
        End Property

        Public ReadOnly Property SoshitsuTaishokuDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuTaishokuDate
            End Get
        End Property

        Public ReadOnly Property SoshitsuShiboColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuShibo
            End Get
        End Property

        Public ReadOnly Property SoshitsuShiboDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuShiboDate
            End Get
        End Property

        Public ReadOnly Property SoshitsuAge75Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuAge75
            End Get
        End Property

        Public ReadOnly Property SoshitsuShogaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuShogai
            End Get
        End Property

        Public ReadOnly Property SoshitsuShakaiHoshoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuShakaiHosho
            End Get
        End Property

    End Class

    Partial Public Class M_NkyShainHokenRow
        ''' <summary>
        ''' DataRow.IsNull by name looks the column up on every call and returns True only for
        ''' DBNull, so an empty string stored in the column counts as not null. An unknown column
        ''' name throws ArgumentException.
        ''' </summary>
        Public Function IsKenpoSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KenpoSoshitsuYmdColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull through the name indexer. This raises the table's column change events,
        ''' and DBNull is rejected with NoNullAllowedException if the column disallows it.
        ''' </summary>
        Public Sub SetKenpoSoshitsuYmdNull()
            Me(Me.tableM_NkyShainHoken.KenpoSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Each Is...Null/Set...Null pair below follows the KenpoSoshitsuYmd pattern. A caller
        ''' checks the Is... form first so it does not read DBNull as a value.
        ''' </summary>
        Public Function IsKenpoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KenpoCodeColumn.ColumnName)
        End Function

        Public Sub SetKenpoCodeNull()
            Me(Me.tableM_NkyShainHoken.KenpoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Kaigo Shutoku and Soshitsu columns are tested and cleared independently, so a row
        ''' can hold one and DBNull in the other.
        ''' </summary>
        Public Function IsKaigoShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KaigoShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKaigoShutokuYmdNull()
            Me(Me.tableM_NkyShainHoken.KaigoShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaigoSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KaigoSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKaigoSoshitsuYmdNull()
            Me(Me.tableM_NkyShainHoken.KaigoSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KounenShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKounenShutokuYmdNull()
            Me(Me.tableM_NkyShainHoken.KounenShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Kounen test checks only its own column. IsKounenSoshitsuYmdNull returning False says
        ''' nothing about KounenShutokuYmd.
        ''' </summary>
        Public Function IsKounenSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KounenSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKounenSoshitsuYmdNull()
            Me(Me.tableM_NkyShainHoken.KounenSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KikinShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKikinShutokuYmdNull()
            Me(Me.tableM_NkyShainHoken.KikinShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Kikin pair works the same way; clearing KikinSoshitsuYmd leaves KikinShutokuYmd
        ''' untouched.
        ''' </summary>
        Public Function IsKikinSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KikinSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKikinSoshitsuYmdNull()
            Me(Me.tableM_NkyShainHoken.KikinSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' These helpers only test and set DBNull and convert nothing. Code that copies the Koyou
        ''' columns into the string properties of NkyRishokuOutputCustomInfo, where empty means
        ''' absent, must map DBNull to an empty string itself.
        ''' </summary>
        Public Function IsKoyouShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KoyouShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKoyouShutokuYmdNull()
            Me(Me.tableM_NkyShainHoken.KoyouShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KoyouSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKoyouSoshitsuYmdNull()
            Me(Me.tableM_NkyShainHoken.KoyouSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainHokenRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Both fields are set only in the constructor and exposed through read-only properties, so
        ''' an instance keeps the row and action it was created with.
        ''' </summary>
        Private eventRow As M_NkyShainHokenRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as given. A Nothing row is accepted and later returned by Row
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyShainHokenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainHokenRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The System.Data DataRowAction value tells handlers what happened to the row, for example
        ''' Add, Change or Delete.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
