' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoSANTEI2Data
    Inherits Global.System.Data.DataSet

    Private tableSANTEI2 As SANTEI2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SANTEI2() As SANTEI2DataTable
        Get
            Return Me.tableSANTEI2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoSANTEI2Data = CType(MyBase.Clone(), NkyDataIkoSANTEI2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableSANTEI2 = CType(MyBase.Tables("SANTEI2"), SANTEI2DataTable)
        If Me.tableSANTEI2 IsNot Nothing Then
            Me.tableSANTEI2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoSANTEI2Data"
        Me.tableSANTEI2 = New SANTEI2DataTable()
        MyBase.Tables.Add(Me.tableSANTEI2)
    End Sub

    Public Delegate Sub SANTEI2RowChangeEventHandler(ByVal sender As Object, ByVal e As SANTEI2RowChangeEvent)

    Partial Public Class SANTEI2DataTable
        Inherits Global.System.Data.TypedTableBase(Of SANTEI2Row)

        Private columnBUKACODE As Global.System.Data.DataColumn

        Private columnCORRECTIONAVE As Global.System.Data.DataColumn

        Private columnJUZEN_KENPORANK As Global.System.Data.DataColumn

        Private columnJUZEN_KENPOSTANDARDMONTHRY As Global.System.Data.DataColumn

        Private columnJUZEN_KOSEIRANK As Global.System.Data.DataColumn

        Private columnJUZEN_KOSEISTANDARDMONTHRY As Global.System.Data.DataColumn

        Private columnKENPORANKDIFFERENCE As Global.System.Data.DataColumn

        Private columnKETTEI_KENPORANK As Global.System.Data.DataColumn

        Private columnKETTEI_KENPOSTANDARDMONTHRY As Global.System.Data.DataColumn

        Private columnKETTEI_KOSEIRANK As Global.System.Data.DataColumn

        Private columnKETTEI_KOSEISTANDARDMONTHRY As Global.System.Data.DataColumn

        Private columnKOSEIRANKDIFFERENCE As Global.System.Data.DataColumn

        Private columnOUTPUTKBN As Global.System.Data.DataColumn

        Private columnSANTEISTARTMONTH As Global.System.Data.DataColumn

        Private columnSHIHARAIBASICDAYS1 As Global.System.Data.DataColumn

        Private columnSHIHARAIBASICDAYS2 As Global.System.Data.DataColumn

        Private columnSHIHARAIBASICDAYS3 As Global.System.Data.DataColumn

        Private columnSHIHARAIBASICMONTH1 As Global.System.Data.DataColumn

        Private columnSHIHARAIBASICMONTH2 As Global.System.Data.DataColumn

        Private columnSHIHARAIBASICMONTH3 As Global.System.Data.DataColumn

        Private columnSHIHARAIGAKU_KINSEN1 As Global.System.Data.DataColumn

        Private columnSHIHARAIGAKU_KINSEN2 As Global.System.Data.DataColumn

        Private columnSHIHARAIGAKU_KINSEN3 As Global.System.Data.DataColumn

        Private columnSHIKYUAVE As Global.System.Data.DataColumn

        Private columnSHIKYUGAKU_GENBUTSU1 As Global.System.Data.DataColumn

        Private columnSHIKYUGAKU_GENBUTSU2 As Global.System.Data.DataColumn

        Private columnSHIKYUGAKU_GENBUTSU3 As Global.System.Data.DataColumn

        Private columnSHIKYUSUM As Global.System.Data.DataColumn

        Private columnSOKYUSHIHARAIGAKU As Global.System.Data.DataColumn

        Private columnSYOKOKYUDIFFERENCEMONTHRY As Global.System.Data.DataColumn

        Private columnTEKIYO_YM As Global.System.Data.DataColumn

        Private columnTYPE As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "SANTEI2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BUKACODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUKACODE
            End Get
        End Property

        Public ReadOnly Property CORRECTIONAVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCORRECTIONAVE
            End Get
        End Property

        Public ReadOnly Property JUZEN_KENPORANKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUZEN_KENPORANK
            End Get
        End Property

        Public ReadOnly Property JUZEN_KENPOSTANDARDMONTHRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUZEN_KENPOSTANDARDMONTHRY
            End Get
        End Property

        Public ReadOnly Property JUZEN_KOSEIRANKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUZEN_KOSEIRANK
            End Get
        End Property

        Public ReadOnly Property JUZEN_KOSEISTANDARDMONTHRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUZEN_KOSEISTANDARDMONTHRY
            End Get
        End Property

        Public ReadOnly Property KENPORANKDIFFERENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKENPORANKDIFFERENCE
            End Get
        End Property

        Public ReadOnly Property KETTEI_KENPORANKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKETTEI_KENPORANK
            End Get
        End Property

        Public ReadOnly Property KETTEI_KENPOSTANDARDMONTHRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKETTEI_KENPOSTANDARDMONTHRY
            End Get
        End Property

        Public ReadOnly Property KETTEI_KOSEIRANKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKETTEI_KOSEIRANK
            End Get
        End Property

        Public ReadOnly Property KETTEI_KOSEISTANDARDMONTHRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKETTEI_KOSEISTANDARDMONTHRY
            End Get
        End Property

        Public ReadOnly Property KOSEIRANKDIFFERENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOSEIRANKDIFFERENCE
            End Get
        End Property

        Public ReadOnly Property OUTPUTKBNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOUTPUTKBN
            End Get
        End Property

        Public ReadOnly Property SANTEISTARTMONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSANTEISTARTMONTH
            End Get
        End Property

        Public ReadOnly Property SHIHARAIBASICDAYS1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIBASICDAYS1
            End Get
        End Property

        Public ReadOnly Property SHIHARAIBASICDAYS2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIBASICDAYS2
            End Get
        End Property

        Public ReadOnly Property SHIHARAIBASICDAYS3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIBASICDAYS3
            End Get
        End Property

        Public ReadOnly Property SHIHARAIBASICMONTH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIBASICMONTH1
            End Get
        End Property

        Public ReadOnly Property SHIHARAIBASICMONTH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIBASICMONTH2
            End Get
        End Property

        Public ReadOnly Property SHIHARAIBASICMONTH3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIBASICMONTH3
            End Get
        End Property

        Public ReadOnly Property SHIHARAIGAKU_KINSEN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIGAKU_KINSEN1
            End Get
        End Property

        Public ReadOnly Property SHIHARAIGAKU_KINSEN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIGAKU_KINSEN2
            End Get
        End Property

        Public ReadOnly Property SHIHARAIGAKU_KINSEN3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIHARAIGAKU_KINSEN3
            End Get
        End Property

        Public ReadOnly Property SHIKYUAVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIKYUAVE
            End Get
        End Property

        Public ReadOnly Property SHIKYUGAKU_GENBUTSU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIKYUGAKU_GENBUTSU1
            End Get
        End Property

        Public ReadOnly Property SHIKYUGAKU_GENBUTSU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIKYUGAKU_GENBUTSU2
            End Get
        End Property

        Public ReadOnly Property SHIKYUGAKU_GENBUTSU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIKYUGAKU_GENBUTSU3
            End Get
        End Property

        Public ReadOnly Property SHIKYUSUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIKYUSUM
            End Get
        End Property

        Public ReadOnly Property SOKYUSHIHARAIGAKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOKYUSHIHARAIGAKU
            End Get
        End Property

        Public ReadOnly Property SYOKOKYUDIFFERENCEMONTHRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOKOKYUDIFFERENCEMONTHRY
            End Get
        End Property

        Public ReadOnly Property TEKIYO_YMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEKIYO_YM
            End Get
        End Property

        Public ReadOnly Property TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTYPE
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SANTEI2Row
            Get
                Return CType(Me.Rows(index), SANTEI2Row)
            End Get
        End Property

        Public Event SANTEI2RowChanging As SANTEI2RowChangeEventHandler

        Public Event SANTEI2RowChanged As SANTEI2RowChangeEventHandler

        Public Event SANTEI2RowDeleting As SANTEI2RowChangeEventHandler

        Public Event SANTEI2RowDeleted As SANTEI2RowChangeEventHandler

        Public Overloads Sub AddSANTEI2Row(ByVal row As SANTEI2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSANTEI2Row(ByVal pBUKACODE As String, ByVal pCORRECTIONAVE As String, ByVal pJUZEN_KENPORANK As String, ByVal pJUZEN_KENPOSTANDARDMONTHRY As String, ByVal pJUZEN_KOSEIRANK As String, ByVal pJUZEN_KOSEISTANDARDMONTHRY As String, ByVal pKENPORANKDIFFERENCE As String, ByVal pKETTEI_KENPORANK As String, ByVal pKETTEI_KENPOSTANDARDMONTHRY As String, ByVal pKETTEI_KOSEIRANK As String, ByVal pKETTEI_KOSEISTANDARDMONTHRY As String, ByVal pKOSEIRANKDIFFERENCE As String, ByVal pOUTPUTKBN As String, ByVal pSANTEISTARTMONTH As String, ByVal pSHIHARAIBASICDAYS1 As String, ByVal pSHIHARAIBASICDAYS2 As String, ByVal pSHIHARAIBASICDAYS3 As String, ByVal pSHIHARAIBASICMONTH1 As String, ByVal pSHIHARAIBASICMONTH2 As String, ByVal pSHIHARAIBASICMONTH3 As String, ByVal pSHIHARAIGAKU_KINSEN1 As String, ByVal pSHIHARAIGAKU_KINSEN2 As String, ByVal pSHIHARAIGAKU_KINSEN3 As String, ByVal pSHIKYUAVE As String, ByVal pSHIKYUGAKU_GENBUTSU1 As String, ByVal pSHIKYUGAKU_GENBUTSU2 As String, ByVal pSHIKYUGAKU_GENBUTSU3 As String, ByVal pSHIKYUSUM As String, ByVal pSOKYUSHIHARAIGAKU As String, ByVal pSYOKOKYUDIFFERENCEMONTHRY As String, ByVal pTEKIYO_YM As String, ByVal pTYPE As String) As SANTEI2Row
            Dim rowSANTEI2Row As SANTEI2Row = CType(Me.NewRow(), SANTEI2Row)
            rowSANTEI2Row.ItemArray = New Object() {pBUKACODE, pCORRECTIONAVE, pJUZEN_KENPORANK, pJUZEN_KENPOSTANDARDMONTHRY, pJUZEN_KOSEIRANK, pJUZEN_KOSEISTANDARDMONTHRY, pKENPORANKDIFFERENCE, pKETTEI_KENPORANK, pKETTEI_KENPOSTANDARDMONTHRY, pKETTEI_KOSEIRANK, pKETTEI_KOSEISTANDARDMONTHRY, pKOSEIRANKDIFFERENCE, pOUTPUTKBN, pSANTEISTARTMONTH, pSHIHARAIBASICDAYS1, pSHIHARAIBASICDAYS2, pSHIHARAIBASICDAYS3, pSHIHARAIBASICMONTH1, pSHIHARAIBASICMONTH2, pSHIHARAIBASICMONTH3, pSHIHARAIGAKU_KINSEN1, pSHIHARAIGAKU_KINSEN2, pSHIHARAIGAKU_KINSEN3, pSHIKYUAVE, pSHIKYUGAKU_GENBUTSU1, pSHIKYUGAKU_GENBUTSU2, pSHIKYUGAKU_GENBUTSU3, pSHIKYUSUM, pSOKYUSHIHARAIGAKU, pSYOKOKYUDIFFERENCEMONTHRY, pTEKIYO_YM, pTYPE}
            Me.Rows.Add(rowSANTEI2Row)
            Return rowSANTEI2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SANTEI2DataTable = CType(MyBase.Clone(), SANTEI2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SANTEI2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBUKACODE = MyBase.Columns("BUKACODE")
            Me.columnCORRECTIONAVE = MyBase.Columns("CORRECTIONAVE")
            Me.columnJUZEN_KENPORANK = MyBase.Columns("JUZEN_KENPORANK")
            Me.columnJUZEN_KENPOSTANDARDMONTHRY = MyBase.Columns("JUZEN_KENPOSTANDARDMONTHRY")
            Me.columnJUZEN_KOSEIRANK = MyBase.Columns("JUZEN_KOSEIRANK")
            Me.columnJUZEN_KOSEISTANDARDMONTHRY = MyBase.Columns("JUZEN_KOSEISTANDARDMONTHRY")
            Me.columnKENPORANKDIFFERENCE = MyBase.Columns("KENPORANKDIFFERENCE")
            Me.columnKETTEI_KENPORANK = MyBase.Columns("KETTEI_KENPORANK")
            Me.columnKETTEI_KENPOSTANDARDMONTHRY = MyBase.Columns("KETTEI_KENPOSTANDARDMONTHRY")
            Me.columnKETTEI_KOSEIRANK = MyBase.Columns("KETTEI_KOSEIRANK")
            Me.columnKETTEI_KOSEISTANDARDMONTHRY = MyBase.Columns("KETTEI_KOSEISTANDARDMONTHRY")
            Me.columnKOSEIRANKDIFFERENCE = MyBase.Columns("KOSEIRANKDIFFERENCE")
            Me.columnOUTPUTKBN = MyBase.Columns("OUTPUTKBN")
            Me.columnSANTEISTARTMONTH = MyBase.Columns("SANTEISTARTMONTH")
            Me.columnSHIHARAIBASICDAYS1 = MyBase.Columns("SHIHARAIBASICDAYS1")
            Me.columnSHIHARAIBASICDAYS2 = MyBase.Columns("SHIHARAIBASICDAYS2")
            Me.columnSHIHARAIBASICDAYS3 = MyBase.Columns("SHIHARAIBASICDAYS3")
            Me.columnSHIHARAIBASICMONTH1 = MyBase.Columns("SHIHARAIBASICMONTH1")
            Me.columnSHIHARAIBASICMONTH2 = MyBase.Columns("SHIHARAIBASICMONTH2")
            Me.columnSHIHARAIBASICMONTH3 = MyBase.Columns("SHIHARAIBASICMONTH3")
            Me.columnSHIHARAIGAKU_KINSEN1 = MyBase.Columns("SHIHARAIGAKU_KINSEN1")
            Me.columnSHIHARAIGAKU_KINSEN2 = MyBase.Columns("SHIHARAIGAKU_KINSEN2")
            Me.columnSHIHARAIGAKU_KINSEN3 = MyBase.Columns("SHIHARAIGAKU_KINSEN3")
            Me.columnSHIKYUAVE = MyBase.Columns("SHIKYUAVE")
            Me.columnSHIKYUGAKU_GENBUTSU1 = MyBase.Columns("SHIKYUGAKU_GENBUTSU1")
            Me.columnSHIKYUGAKU_GENBUTSU2 = MyBase.Columns("SHIKYUGAKU_GENBUTSU2")
            Me.columnSHIKYUGAKU_GENBUTSU3 = MyBase.Columns("SHIKYUGAKU_GENBUTSU3")
            Me.columnSHIKYUSUM = MyBase.Columns("SHIKYUSUM")
            Me.columnSOKYUSHIHARAIGAKU = MyBase.Columns("SOKYUSHIHARAIGAKU")
            Me.columnSYOKOKYUDIFFERENCEMONTHRY = MyBase.Columns("SYOKOKYUDIFFERENCEMONTHRY")
            Me.columnTEKIYO_YM = MyBase.Columns("TEKIYO_YM")
            Me.columnTYPE = MyBase.Columns("TYPE")
        End Sub

        Private Sub InitClass()
            Me.columnBUKACODE = New Global.System.Data.DataColumn("BUKACODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUKACODE)
            Me.columnCORRECTIONAVE = New Global.System.Data.DataColumn("CORRECTIONAVE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCORRECTIONAVE)
            Me.columnJUZEN_KENPORANK = New Global.System.Data.DataColumn("JUZEN_KENPORANK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJUZEN_KENPORANK)
            Me.columnJUZEN_KENPOSTANDARDMONTHRY = New Global.System.Data.DataColumn("JUZEN_KENPOSTANDARDMONTHRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJUZEN_KENPOSTANDARDMONTHRY)
            Me.columnJUZEN_KOSEIRANK = New Global.System.Data.DataColumn("JUZEN_KOSEIRANK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJUZEN_KOSEIRANK)
            Me.columnJUZEN_KOSEISTANDARDMONTHRY = New Global.System.Data.DataColumn("JUZEN_KOSEISTANDARDMONTHRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJUZEN_KOSEISTANDARDMONTHRY)
            Me.columnKENPORANKDIFFERENCE = New Global.System.Data.DataColumn("KENPORANKDIFFERENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKENPORANKDIFFERENCE)
            Me.columnKETTEI_KENPORANK = New Global.System.Data.DataColumn("KETTEI_KENPORANK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKETTEI_KENPORANK)
            Me.columnKETTEI_KENPOSTANDARDMONTHRY = New Global.System.Data.DataColumn("KETTEI_KENPOSTANDARDMONTHRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKETTEI_KENPOSTANDARDMONTHRY)
            Me.columnKETTEI_KOSEIRANK = New Global.System.Data.DataColumn("KETTEI_KOSEIRANK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKETTEI_KOSEIRANK)
            Me.columnKETTEI_KOSEISTANDARDMONTHRY = New Global.System.Data.DataColumn("KETTEI_KOSEISTANDARDMONTHRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKETTEI_KOSEISTANDARDMONTHRY)
            Me.columnKOSEIRANKDIFFERENCE = New Global.System.Data.DataColumn("KOSEIRANKDIFFERENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOSEIRANKDIFFERENCE)
            Me.columnOUTPUTKBN = New Global.System.Data.DataColumn("OUTPUTKBN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUTPUTKBN)
            Me.columnSANTEISTARTMONTH = New Global.System.Data.DataColumn("SANTEISTARTMONTH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSANTEISTARTMONTH)
            Me.columnSHIHARAIBASICDAYS1 = New Global.System.Data.DataColumn("SHIHARAIBASICDAYS1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIBASICDAYS1)
            Me.columnSHIHARAIBASICDAYS2 = New Global.System.Data.DataColumn("SHIHARAIBASICDAYS2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIBASICDAYS2)
            Me.columnSHIHARAIBASICDAYS3 = New Global.System.Data.DataColumn("SHIHARAIBASICDAYS3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIBASICDAYS3)
            Me.columnSHIHARAIBASICMONTH1 = New Global.System.Data.DataColumn("SHIHARAIBASICMONTH1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIBASICMONTH1)
            Me.columnSHIHARAIBASICMONTH2 = New Global.System.Data.DataColumn("SHIHARAIBASICMONTH2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIBASICMONTH2)
            Me.columnSHIHARAIBASICMONTH3 = New Global.System.Data.DataColumn("SHIHARAIBASICMONTH3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIBASICMONTH3)
            Me.columnSHIHARAIGAKU_KINSEN1 = New Global.System.Data.DataColumn("SHIHARAIGAKU_KINSEN1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIGAKU_KINSEN1)
            Me.columnSHIHARAIGAKU_KINSEN2 = New Global.System.Data.DataColumn("SHIHARAIGAKU_KINSEN2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIGAKU_KINSEN2)
            Me.columnSHIHARAIGAKU_KINSEN3 = New Global.System.Data.DataColumn("SHIHARAIGAKU_KINSEN3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIHARAIGAKU_KINSEN3)
            Me.columnSHIKYUAVE = New Global.System.Data.DataColumn("SHIKYUAVE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIKYUAVE)
            Me.columnSHIKYUGAKU_GENBUTSU1 = New Global.System.Data.DataColumn("SHIKYUGAKU_GENBUTSU1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIKYUGAKU_GENBUTSU1)
            Me.columnSHIKYUGAKU_GENBUTSU2 = New Global.System.Data.DataColumn("SHIKYUGAKU_GENBUTSU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIKYUGAKU_GENBUTSU2)
            Me.columnSHIKYUGAKU_GENBUTSU3 = New Global.System.Data.DataColumn("SHIKYUGAKU_GENBUTSU3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIKYUGAKU_GENBUTSU3)
            Me.columnSHIKYUSUM = New Global.System.Data.DataColumn("SHIKYUSUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIKYUSUM)
            Me.columnSOKYUSHIHARAIGAKU = New Global.System.Data.DataColumn("SOKYUSHIHARAIGAKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOKYUSHIHARAIGAKU)
            Me.columnSYOKOKYUDIFFERENCEMONTHRY = New Global.System.Data.DataColumn("SYOKOKYUDIFFERENCEMONTHRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOKOKYUDIFFERENCEMONTHRY)
            Me.columnTEKIYO_YM = New Global.System.Data.DataColumn("TEKIYO_YM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEKIYO_YM)
            Me.columnTYPE = New Global.System.Data.DataColumn("TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTYPE)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,SYAHOCODE,BUKACODE,SYAINCODE,SYAINNAME,BIRTHDAY_GENGO,BIRTHDAY_YMD,TYPE,JUZEN_KENPOSTANDARDMONTHRY,JUZEN_KOSEISTANDARDMONTHRY,SHIHARAIBASICMONTH1,SHIHARAIBASICMONTH2,SHIHARAIBASICMONTH3,SHIHARAIBASICDAYS1,SHIHARAIBASICDAYS2,SHIHARAIBASICDAYS3,SHIHARAIGAKU_KINSEN1,SHIHARAIGAKU_KINSEN2,SHIHARAIGAKU_KINSEN3,SHIKYUGAKU_GENBUTSU1,SHIKYUGAKU_GENBUTSU2,SHIKYUGAKU_GENBUTSU3,SHIKYUSUM,SHIKYUAVE,CORRECTIONAVE,KETTEI_KENPOSTANDARDMONTHRY,KETTEI_KOSEISTANDARDMONTHRY,TEKIYO_YM,JUZEN_KENPORANK,JUZEN_KOSEIRANK,KETTEI_KENPORANK,KETTEI_KOSEIRANK,KENPORANKDIFFERENCE,KOSEIRANKDIFFERENCE,KYUYOKBN,OUTPUTKBN,BIKO,SOKYUSHIHARAIGAKU,SYOKOKYUDIFFERENCEMONTHRY,SYOKOKYUDIFFERENCEYM,SANTEISTARTMONTH,OLDAVERAGE")
        End Sub

        Public Function NewSANTEI2Row() As SANTEI2Row
            Return CType(Me.NewRow(), SANTEI2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SANTEI2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SANTEI2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SANTEI2RowChanged(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SANTEI2RowChanging(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SANTEI2RowDeleted(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SANTEI2RowDeleting(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Public Sub RemoveSANTEI2Row(ByVal row As SANTEI2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class SANTEI2Row
        Inherits Global.System.Data.DataRow

        Private tableSANTEI2 As SANTEI2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSANTEI2 = CType(Me.Table, SANTEI2DataTable)
        End Sub

        Public Property NBUKACODE() As Object
            Get
                Return Me(Me.tableSANTEI2.BUKACODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.BUKACODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property BUKACODE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.BUKACODEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.BUKACODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NCORRECTIONAVE() As Object
            Get
                Return Me(Me.tableSANTEI2.CORRECTIONAVEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.CORRECTIONAVEColumn.ColumnName) = value
            End Set
        End Property

        Public Property CORRECTIONAVE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.CORRECTIONAVEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.CORRECTIONAVEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJUZEN_KENPORANK() As Object
            Get
                Return Me(Me.tableSANTEI2.JUZEN_KENPORANKColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.JUZEN_KENPORANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property JUZEN_KENPORANK() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.JUZEN_KENPORANKColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.JUZEN_KENPORANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJUZEN_KENPOSTANDARDMONTHRY() As Object
            Get
                Return Me(Me.tableSANTEI2.JUZEN_KENPOSTANDARDMONTHRYColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.JUZEN_KENPOSTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property JUZEN_KENPOSTANDARDMONTHRY() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.JUZEN_KENPOSTANDARDMONTHRYColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.JUZEN_KENPOSTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJUZEN_KOSEIRANK() As Object
            Get
                Return Me(Me.tableSANTEI2.JUZEN_KOSEIRANKColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.JUZEN_KOSEIRANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property JUZEN_KOSEIRANK() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.JUZEN_KOSEIRANKColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.JUZEN_KOSEIRANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJUZEN_KOSEISTANDARDMONTHRY() As Object
            Get
                Return Me(Me.tableSANTEI2.JUZEN_KOSEISTANDARDMONTHRYColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.JUZEN_KOSEISTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property JUZEN_KOSEISTANDARDMONTHRY() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.JUZEN_KOSEISTANDARDMONTHRYColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.JUZEN_KOSEISTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKENPORANKDIFFERENCE() As Object
            Get
                Return Me(Me.tableSANTEI2.KENPORANKDIFFERENCEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.KENPORANKDIFFERENCEColumn.ColumnName) = value
            End Set
        End Property

        Public Property KENPORANKDIFFERENCE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.KENPORANKDIFFERENCEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.KENPORANKDIFFERENCEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKETTEI_KENPORANK() As Object
            Get
                Return Me(Me.tableSANTEI2.KETTEI_KENPORANKColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.KETTEI_KENPORANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property KETTEI_KENPORANK() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.KETTEI_KENPORANKColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.KETTEI_KENPORANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKETTEI_KENPOSTANDARDMONTHRY() As Object
            Get
                Return Me(Me.tableSANTEI2.KETTEI_KENPOSTANDARDMONTHRYColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.KETTEI_KENPOSTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property KETTEI_KENPOSTANDARDMONTHRY() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.KETTEI_KENPOSTANDARDMONTHRYColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.KETTEI_KENPOSTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKETTEI_KOSEIRANK() As Object
            Get
                Return Me(Me.tableSANTEI2.KETTEI_KOSEIRANKColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.KETTEI_KOSEIRANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property KETTEI_KOSEIRANK() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.KETTEI_KOSEIRANKColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.KETTEI_KOSEIRANKColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKETTEI_KOSEISTANDARDMONTHRY() As Object
            Get
                Return Me(Me.tableSANTEI2.KETTEI_KOSEISTANDARDMONTHRYColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.KETTEI_KOSEISTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property KETTEI_KOSEISTANDARDMONTHRY() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.KETTEI_KOSEISTANDARDMONTHRYColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.KETTEI_KOSEISTANDARDMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOSEIRANKDIFFERENCE() As Object
            Get
                Return Me(Me.tableSANTEI2.KOSEIRANKDIFFERENCEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.KOSEIRANKDIFFERENCEColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOSEIRANKDIFFERENCE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.KOSEIRANKDIFFERENCEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.KOSEIRANKDIFFERENCEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOUTPUTKBN() As Object
            Get
                Return Me(Me.tableSANTEI2.OUTPUTKBNColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.OUTPUTKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Property OUTPUTKBN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.OUTPUTKBNColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.OUTPUTKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSANTEISTARTMONTH() As Object
            Get
                Return Me(Me.tableSANTEI2.SANTEISTARTMONTHColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SANTEISTARTMONTHColumn.ColumnName) = value
            End Set
        End Property

        Public Property SANTEISTARTMONTH() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SANTEISTARTMONTHColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SANTEISTARTMONTHColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIBASICDAYS1() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIBASICDAYS1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIBASICDAYS1Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIBASICDAYS1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIBASICDAYS1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIBASICDAYS1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIBASICDAYS2() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIBASICDAYS2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIBASICDAYS2Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIBASICDAYS2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIBASICDAYS2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIBASICDAYS2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIBASICDAYS3() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIBASICDAYS3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIBASICDAYS3Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIBASICDAYS3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIBASICDAYS3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIBASICDAYS3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIBASICMONTH1() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIBASICMONTH1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIBASICMONTH1Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIBASICMONTH1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIBASICMONTH1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIBASICMONTH1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIBASICMONTH2() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIBASICMONTH2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIBASICMONTH2Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIBASICMONTH2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIBASICMONTH2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIBASICMONTH2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIBASICMONTH3() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIBASICMONTH3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIBASICMONTH3Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIBASICMONTH3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIBASICMONTH3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIBASICMONTH3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIGAKU_KINSEN1() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN1Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIGAKU_KINSEN1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIGAKU_KINSEN2() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN2Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIGAKU_KINSEN2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIHARAIGAKU_KINSEN3() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN3Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIHARAIGAKU_KINSEN3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIKYUAVE() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIKYUAVEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIKYUAVEColumn.ColumnName) = value
            End Set
        End Property

        Public Property SHIKYUAVE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIKYUAVEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIKYUAVEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSHIKYUGAKU_GENBUTSU1() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU1Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIKYUGAKU_GENBUTSU1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIKYUGAKU_GENBUTSU2() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU2Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIKYUGAKU_GENBUTSU2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIKYUGAKU_GENBUTSU3() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU3Column.ColumnName) = value
            End Set
        End Property

        Public Property SHIKYUGAKU_GENBUTSU3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSHIKYUSUM() As Object
            Get
                Return Me(Me.tableSANTEI2.SHIKYUSUMColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SHIKYUSUMColumn.ColumnName) = value
            End Set
        End Property

        Public Property SHIKYUSUM() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SHIKYUSUMColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SHIKYUSUMColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSOKYUSHIHARAIGAKU() As Object
            Get
                Return Me(Me.tableSANTEI2.SOKYUSHIHARAIGAKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SOKYUSHIHARAIGAKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property SOKYUSHIHARAIGAKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SOKYUSHIHARAIGAKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SOKYUSHIHARAIGAKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSYOKOKYUDIFFERENCEMONTHRY() As Object
            Get
                Return Me(Me.tableSANTEI2.SYOKOKYUDIFFERENCEMONTHRYColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.SYOKOKYUDIFFERENCEMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property SYOKOKYUDIFFERENCEMONTHRY() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.SYOKOKYUDIFFERENCEMONTHRYColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.SYOKOKYUDIFFERENCEMONTHRYColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTEKIYO_YM() As Object
            Get
                Return Me(Me.tableSANTEI2.TEKIYO_YMColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.TEKIYO_YMColumn.ColumnName) = value
            End Set
        End Property

        Public Property TEKIYO_YM() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.TEKIYO_YMColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.TEKIYO_YMColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTYPE() As Object
            Get
                Return Me(Me.tableSANTEI2.TYPEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableSANTEI2.TYPEColumn.ColumnName) = value
            End Set
        End Property

        Public Property TYPE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableSANTEI2.TYPEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableSANTEI2.TYPEColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsBUKACODENull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.BUKACODEColumn.ColumnName)
        End Function

        Public Sub SetBUKACODENull()
            Me(Me.tableSANTEI2.BUKACODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCORRECTIONAVENull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.CORRECTIONAVEColumn.ColumnName)
        End Function

        Public Sub SetCORRECTIONAVENull()
            Me(Me.tableSANTEI2.CORRECTIONAVEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJUZEN_KENPORANKNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.JUZEN_KENPORANKColumn.ColumnName)
        End Function

        Public Sub SetJUZEN_KENPORANKNull()
            Me(Me.tableSANTEI2.JUZEN_KENPORANKColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJUZEN_KENPOSTANDARDMONTHRYNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.JUZEN_KENPOSTANDARDMONTHRYColumn.ColumnName)
        End Function

        Public Sub SetJUZEN_KENPOSTANDARDMONTHRYNull()
            Me(Me.tableSANTEI2.JUZEN_KENPOSTANDARDMONTHRYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJUZEN_KOSEIRANKNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.JUZEN_KOSEIRANKColumn.ColumnName)
        End Function

        Public Sub SetJUZEN_KOSEIRANKNull()
            Me(Me.tableSANTEI2.JUZEN_KOSEIRANKColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJUZEN_KOSEISTANDARDMONTHRYNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.JUZEN_KOSEISTANDARDMONTHRYColumn.ColumnName)
        End Function

        Public Sub SetJUZEN_KOSEISTANDARDMONTHRYNull()
            Me(Me.tableSANTEI2.JUZEN_KOSEISTANDARDMONTHRYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKENPORANKDIFFERENCENull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.KENPORANKDIFFERENCEColumn.ColumnName)
        End Function

        Public Sub SetKENPORANKDIFFERENCENull()
            Me(Me.tableSANTEI2.KENPORANKDIFFERENCEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKETTEI_KENPORANKNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.KETTEI_KENPORANKColumn.ColumnName)
        End Function

        Public Sub SetKETTEI_KENPORANKNull()
            Me(Me.tableSANTEI2.KETTEI_KENPORANKColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKETTEI_KENPOSTANDARDMONTHRYNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.KETTEI_KENPOSTANDARDMONTHRYColumn.ColumnName)
        End Function

        Public Sub SetKETTEI_KENPOSTANDARDMONTHRYNull()
            Me(Me.tableSANTEI2.KETTEI_KENPOSTANDARDMONTHRYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKETTEI_KOSEIRANKNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.KETTEI_KOSEIRANKColumn.ColumnName)
        End Function

        Public Sub SetKETTEI_KOSEIRANKNull()
            Me(Me.tableSANTEI2.KETTEI_KOSEIRANKColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKETTEI_KOSEISTANDARDMONTHRYNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.KETTEI_KOSEISTANDARDMONTHRYColumn.ColumnName)
        End Function

        Public Sub SetKETTEI_KOSEISTANDARDMONTHRYNull()
            Me(Me.tableSANTEI2.KETTEI_KOSEISTANDARDMONTHRYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOSEIRANKDIFFERENCENull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.KOSEIRANKDIFFERENCEColumn.ColumnName)
        End Function

        Public Sub SetKOSEIRANKDIFFERENCENull()
            Me(Me.tableSANTEI2.KOSEIRANKDIFFERENCEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOUTPUTKBNNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.OUTPUTKBNColumn.ColumnName)
        End Function

        Public Sub SetOUTPUTKBNNull()
            Me(Me.tableSANTEI2.OUTPUTKBNColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSANTEISTARTMONTHNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SANTEISTARTMONTHColumn.ColumnName)
        End Function

        Public Sub SetSANTEISTARTMONTHNull()
            Me(Me.tableSANTEI2.SANTEISTARTMONTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIBASICDAYS1Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIBASICDAYS1Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIBASICDAYS1Null()
            Me(Me.tableSANTEI2.SHIHARAIBASICDAYS1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIBASICDAYS2Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIBASICDAYS2Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIBASICDAYS2Null()
            Me(Me.tableSANTEI2.SHIHARAIBASICDAYS2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIBASICDAYS3Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIBASICDAYS3Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIBASICDAYS3Null()
            Me(Me.tableSANTEI2.SHIHARAIBASICDAYS3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIBASICMONTH1Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIBASICMONTH1Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIBASICMONTH1Null()
            Me(Me.tableSANTEI2.SHIHARAIBASICMONTH1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIBASICMONTH2Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIBASICMONTH2Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIBASICMONTH2Null()
            Me(Me.tableSANTEI2.SHIHARAIBASICMONTH2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIBASICMONTH3Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIBASICMONTH3Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIBASICMONTH3Null()
            Me(Me.tableSANTEI2.SHIHARAIBASICMONTH3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIGAKU_KINSEN1Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN1Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIGAKU_KINSEN1Null()
            Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIGAKU_KINSEN2Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN2Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIGAKU_KINSEN2Null()
            Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIHARAIGAKU_KINSEN3Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN3Column.ColumnName)
        End Function

        Public Sub SetSHIHARAIGAKU_KINSEN3Null()
            Me(Me.tableSANTEI2.SHIHARAIGAKU_KINSEN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIKYUAVENull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIKYUAVEColumn.ColumnName)
        End Function

        Public Sub SetSHIKYUAVENull()
            Me(Me.tableSANTEI2.SHIKYUAVEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIKYUGAKU_GENBUTSU1Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU1Column.ColumnName)
        End Function

        Public Sub SetSHIKYUGAKU_GENBUTSU1Null()
            Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIKYUGAKU_GENBUTSU2Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU2Column.ColumnName)
        End Function

        Public Sub SetSHIKYUGAKU_GENBUTSU2Null()
            Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIKYUGAKU_GENBUTSU3Null() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU3Column.ColumnName)
        End Function

        Public Sub SetSHIKYUGAKU_GENBUTSU3Null()
            Me(Me.tableSANTEI2.SHIKYUGAKU_GENBUTSU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSHIKYUSUMNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SHIKYUSUMColumn.ColumnName)
        End Function

        Public Sub SetSHIKYUSUMNull()
            Me(Me.tableSANTEI2.SHIKYUSUMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSOKYUSHIHARAIGAKUNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SOKYUSHIHARAIGAKUColumn.ColumnName)
        End Function

        Public Sub SetSOKYUSHIHARAIGAKUNull()
            Me(Me.tableSANTEI2.SOKYUSHIHARAIGAKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSYOKOKYUDIFFERENCEMONTHRYNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.SYOKOKYUDIFFERENCEMONTHRYColumn.ColumnName)
        End Function

        Public Sub SetSYOKOKYUDIFFERENCEMONTHRYNull()
            Me(Me.tableSANTEI2.SYOKOKYUDIFFERENCEMONTHRYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEKIYO_YMNull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.TEKIYO_YMColumn.ColumnName)
        End Function

        Public Sub SetTEKIYO_YMNull()
            Me(Me.tableSANTEI2.TEKIYO_YMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTYPENull() As Boolean
            Return Me.IsNull(Me.tableSANTEI2.TYPEColumn.ColumnName)
        End Function

        Public Sub SetTYPENull()
            Me(Me.tableSANTEI2.TYPEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class SANTEI2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As SANTEI2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SANTEI2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SANTEI2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
