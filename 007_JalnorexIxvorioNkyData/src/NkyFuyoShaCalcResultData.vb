Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("11.3.0")> _
Public Class NkyFuyoShaCalcResultData
    Inherits ResultData

#Region "メンバー"
    ''' <summary>
    ''' Reads 0 until a year is assigned.
    ''' </summary>
    Private jigyoNendoField As Integer
    ''' <summary>
    ''' CreateParaStruc fills both DataSet fields from the constructor, and Dispose reads the fields
    ''' directly, bypassing the properties.
    ''' </summary>
    Private fuyoshaCalcResultField As System.Data.DataSet
    Private fuyoninzuCalcResultField As System.Data.DataSet


    Public Sub New()
        ' Builds both layouts so that neither property is Nothing right after construction.
        Me.CreateParaStruc()
    End Sub

    ''' <summary>
    ''' Independent of the two DataSets: CreateParaStruc leaves it unchanged, so a year set before a
    ''' rebuild survives it.
    ''' </summary>
    Public Property JigyoNendo() As Integer
        Get
            Return jigyoNendoField
        End Get
        Set(ByVal Value As Integer)
            jigyoNendoField = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigning a DataSet here replaces the built one without disposing it, and nothing checks
    ''' that the new set holds a FuyoshaCalcResult table with these columns. Dispose later disposes
    ''' whatever was assigned last.
    ''' </summary>
    Public Property FuyoshaCalcResult() As System.Data.DataSet
        Get
            Return fuyoshaCalcResultField
        End Get
        Set(ByVal Value As System.Data.DataSet)
            fuyoshaCalcResultField = Value
        End Set
    End Property
    Public Property FuyoninzuCalcResult() As System.Data.DataSet
        Get
            Return fuyoninzuCalcResultField
        End Get
        Set(ByVal Value As System.Data.DataSet)
            fuyoninzuCalcResultField = Value
        End Set
    End Property


    ''' <summary>
    ''' Each call replaces both DataSets with new empty ones. The earlier sets are not disposed, and
    ''' any rows in them are dropped from this object.
    ''' </summary>
    Public Sub CreateParaStruc()

        'FuyoshaCalcResultテーブル
        Me.FuyoshaCalcResult = New System.Data.DataSet
        ' The table is built with no rows, so a caller must create and add a row with NewRow and
        ' Rows.Add before Rows(0) can be read; reading it earlier throws IndexOutOfRangeException.
        Dim dtFuyoshaCalcResult As New System.Data.DataTable
        ' The table name matches the property name. Lookups of Tables by name depend on this
        ' string.
        dtFuyoshaCalcResult.TableName = "FuyoshaCalcResult"

        'FuyoID
        Dim paraFuyoID As New System.Data.DataColumn
        ' No DataType is set on any column, so every column defaults to String and AllowDBNull to
        ' True. FuyoBirthday and FuyoAge therefore hold text, and a cell left unset reads as
        ' DBNull.Value.
        paraFuyoID.ColumnName = "FuyoID"
        ' Columns are added in this order, so access by index (column 0 is FuyoID) depends on it.
        dtFuyoshaCalcResult.Columns.Add(paraFuyoID)

        'FuyoName
        Dim paraFuyoName As New System.Data.DataColumn
        paraFuyoName.ColumnName = "FuyoName"
        ' With this order the table ends with 11 columns: FuyoName is index 1, FuyoAge index 3 and
        ' FuyoTokuteiSpecialKojoKbn index 10. Inserting a column in the middle shifts every later
        ' index.
        dtFuyoshaCalcResult.Columns.Add(paraFuyoName)

        'FuyoBirthday
        Dim paraFuyoBirthday As New System.Data.DataColumn
        paraFuyoBirthday.ColumnName = "FuyoBirthday"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoBirthday)

        'FuyoAge
        Dim paraFuyoAge As New System.Data.DataColumn
        paraFuyoAge.ColumnName = "FuyoAge"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoAge)

        'FuyoKbn
        Dim paraFuyoKbn As New System.Data.DataColumn
        paraFuyoKbn.ColumnName = "FuyoKbn"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoKbn)

        'FuyoResultKbn
        Dim paraFuyoResultKbn As New System.Data.DataColumn
        paraFuyoResultKbn.ColumnName = "FuyoResultKbn"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoResultKbn)

        'FuyoDokyoKbn
        Dim paraFuyoDokyoKbn As New System.Data.DataColumn
        paraFuyoDokyoKbn.ColumnName = "FuyoDokyoKbn"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoDokyoKbn)

        'FuyoShogaiKbn
        Dim paraFuyoShogaiKbn As New System.Data.DataColumn
        paraFuyoShogaiKbn.ColumnName = "FuyoShogaiKbn"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoShogaiKbn)

        'FuyoKokugaiFuyoKbn
        Dim paraFuyoKokugaiFuyoKbn As New System.Data.DataColumn
        paraFuyoKokugaiFuyoKbn.ColumnName = "FuyoKokugaiFuyoKbn"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoKokugaiFuyoKbn)

        'FuyoshaSummary
        Dim paraFuyoshaSummary As New System.Data.DataColumn
        paraFuyoshaSummary.ColumnName = "FuyoshaSummary"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoshaSummary)

        'FuyoTokuteiSpecialKojoKbn
        Dim paraFuyoTokuteiSpecialKojoKbn As New System.Data.DataColumn
        paraFuyoTokuteiSpecialKojoKbn.ColumnName = "FuyoTokuteiSpecialKojoKbn"
        dtFuyoshaCalcResult.Columns.Add(paraFuyoTokuteiSpecialKojoKbn)

        ' The table is added only after all its columns are in place, and it is the set's only
        ' table, so Tables(0) and Tables("FuyoshaCalcResult") return the same object.
        Me.FuyoshaCalcResult.Tables.Add(dtFuyoshaCalcResult)
        '----------------------------------------------------

        'FuyoninzuCalcResultテーブル
        Me.FuyoninzuCalcResult = New System.Data.DataSet
        Dim dtFuyoninzuCalcResult As New System.Data.DataTable
        dtFuyoninzuCalcResult.TableName = "FuyoninzuCalcResult"

        'Fuyosu
        Dim paraFuyosu As New System.Data.DataColumn
        ' Counts are strings as well, so a count of 2 is held as "2" and must be converted before
        ' it is added to other counts.
        paraFuyosu.ColumnName = "Fuyosu"
        ' Adding a second column whose name is already in the table throws DuplicateNameException,
        ' so every name added here must stay distinct.
        dtFuyoninzuCalcResult.Columns.Add(paraFuyosu)

        'GensenFuyosu
        Dim paraGensenFuyosu As New System.Data.DataColumn
        paraGensenFuyosu.ColumnName = "GensenFuyosu"
        dtFuyoninzuCalcResult.Columns.Add(paraGensenFuyosu)

        'FuyoTotal
        Dim paraFuyoTotal As New System.Data.DataColumn
        paraFuyoTotal.ColumnName = "FuyoTotal"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoTotal)

        'FuyoTokuteisu
        Dim paraFuyoTokuteisu As New System.Data.DataColumn
        paraFuyoTokuteisu.ColumnName = "FuyoTokuteisu"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoTokuteisu)

        'FuyoRojinsu
        Dim paraFuyoRojinsu As New System.Data.DataColumn
        paraFuyoRojinsu.ColumnName = "FuyoRojinsu"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoRojinsu)

        'FuyoRoshinsu
        Dim paraFuyoRoshinsu As New System.Data.DataColumn
        paraFuyoRoshinsu.ColumnName = "FuyoRoshinsu"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoRoshinsu)

        'FuyoRoshingaisu
        Dim paraFuyoRoshingaisu As New System.Data.DataColumn
        paraFuyoRoshingaisu.ColumnName = "FuyoRoshingaisu"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoRoshingaisu)

        'FuyoShogaiTotal
        Dim paraFuyoShogaiTotal As New System.Data.DataColumn
        paraFuyoShogaiTotal.ColumnName = "FuyoShogaiTotal"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoShogaiTotal)

        'FuyoShogaiTokuSu
        Dim paraFuyoShogaiTokuSu As New System.Data.DataColumn
        paraFuyoShogaiTokuSu.ColumnName = "FuyoShogaiTokuSu"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoShogaiTokuSu)

        'FuyoShogaiDotokuSu
        Dim paraFuyoShogaiDotokuSu As New System.Data.DataColumn
        paraFuyoShogaiDotokuSu.ColumnName = "FuyoShogaiDotokuSu"
        dtFuyoninzuCalcResult.Columns.Add(paraFuyoShogaiDotokuSu)

        'NensyoNinzu
        Dim paraNensyoNinzu As New System.Data.DataColumn
        paraNensyoNinzu.ColumnName = "NensyoNinzu"
        dtFuyoninzuCalcResult.Columns.Add(paraNensyoNinzu)

        'KojoTaishogaiNinzu
        Dim paraKojoTaishogaiNinzu As New System.Data.DataColumn
        paraKojoTaishogaiNinzu.ColumnName = "KojoTaishogaiNinzu"
        ' This table ends with 12 columns: Fuyosu at index 0, FuyoTotal at 2, FuyoShogaiTotal at 7
        ' and KojoTaishogaiNinzu at 11.
        dtFuyoninzuCalcResult.Columns.Add(paraKojoTaishogaiNinzu)

        ' Until a row is added, reading FuyoTotal from Rows(0) throws. Once a row is added, a cell
        ' never written reads as DBNull.Value, so converting it with CInt before a check throws
        ' InvalidCastException.
        Me.FuyoninzuCalcResult.Tables.Add(dtFuyoninzuCalcResult)
        '----------------------------------------------------


    End Sub

    ' リソース開放
    Public Overloads Sub Dispose()
        ' Disposes the sets held now; earlier sets replaced by a setter are not reached. A field
        ' set to Nothing makes its call throw, and if it is the first field the second Dispose is
        ' skipped.
        Me.fuyoshaCalcResultField.Dispose()
        Me.fuyoninzuCalcResultField.Dispose()
    End Sub


#End Region

End Class
