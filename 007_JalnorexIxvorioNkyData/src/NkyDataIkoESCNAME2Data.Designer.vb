' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESCNAME2Data
    Inherits Global.System.Data.DataSet

    Private tableESCNAME2 As ESCNAME2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESCNAME2() As ESCNAME2DataTable
        Get
            Return Me.tableESCNAME2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESCNAME2Data = CType(MyBase.Clone(), NkyDataIkoESCNAME2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESCNAME2 = CType(MyBase.Tables("ESCNAME2"), ESCNAME2DataTable)
        If Me.tableESCNAME2 IsNot Nothing Then
            Me.tableESCNAME2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESCNAME2Data"
        Me.tableESCNAME2 = New ESCNAME2DataTable()
        MyBase.Tables.Add(Me.tableESCNAME2)
    End Sub

    Public Delegate Sub ESCNAME2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESCNAME2RowChangeEvent)

    Partial Public Class ESCNAME2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESCNAME2Row)

        Private columnBAN As Global.System.Data.DataColumn

        Private columnCOMMENT1 As Global.System.Data.DataColumn

        Private columnCOMMENT2 As Global.System.Data.DataColumn

        Private columnCOMMENT3 As Global.System.Data.DataColumn

        Private columnCOMMENT4 As Global.System.Data.DataColumn

        Private columnCOMMENT5 As Global.System.Data.DataColumn

        Private columnFREEMIDASHI1 As Global.System.Data.DataColumn

        Private columnFREEMIDASHI2 As Global.System.Data.DataColumn

        Private columnFREEMIDASHI3 As Global.System.Data.DataColumn

        Private columnFREEMIDASHI4 As Global.System.Data.DataColumn

        Private columnFREEMIDASHI5 As Global.System.Data.DataColumn

        Private columnFURIGANA As Global.System.Data.DataColumn

        Private columnFUSYURO As Global.System.Data.DataColumn

        Private columnGETUKYU As Global.System.Data.DataColumn

        Private columnHASUBAN As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKEISANHASU1 As Global.System.Data.DataColumn

        Private columnKEISANHASU2 As Global.System.Data.DataColumn

        Private columnKEISANHASU3 As Global.System.Data.DataColumn

        Private columnKEISANHASU4 As Global.System.Data.DataColumn

        Private columnKEISANHASU6 As Global.System.Data.DataColumn

        Private columnKEKKIN As Global.System.Data.DataColumn

        Private columnKENKOKU As Global.System.Data.DataColumn

        Private columnKNAME As Global.System.Data.DataColumn

        Private columnKOUSEIKU As Global.System.Data.DataColumn

        Private columnNITIKYU As Global.System.Data.DataColumn

        Private columnNKYUSYA As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnSAN_GAITEATE As Global.System.Data.DataColumn

        Private columnSAN_GENTEATE As Global.System.Data.DataColumn

        Private columnSAN_KENHOKIGO As Global.System.Data.DataColumn

        Private columnSAN_KENHOKIGO2 As Global.System.Data.DataColumn

        Private columnSAN_KIKINKANYU As Global.System.Data.DataColumn

        Private columnSYOYOKIKAN As Global.System.Data.DataColumn

        Private columnYEAR As Global.System.Data.DataColumn

        Private columnYUKYU_FUYOKU As Global.System.Data.DataColumn

        Private columnYUKYU_GENDO As Global.System.Data.DataColumn

        Private columnYUKYU_KASAN As Global.System.Data.DataColumn

        Private columnYUKYU_KOSINMM As Global.System.Data.DataColumn

        Private columnYUKYU_KOSINYM As Global.System.Data.DataColumn

        Private columnYUKYU_KURIKOSI As Global.System.Data.DataColumn

        Private columnYUKYU_MINUSKU As Global.System.Data.DataColumn

        Private columnZAN As Global.System.Data.DataColumn

        Private columnZANHF As Global.System.Data.DataColumn

        Private columnZANHS As Global.System.Data.DataColumn

        Private columnZANKF As Global.System.Data.DataColumn

        Private columnZANKS As Global.System.Data.DataColumn

        Private columnZANNAME1 As Global.System.Data.DataColumn

        Private columnZANNAME2 As Global.System.Data.DataColumn

        Private columnZANNAME3 As Global.System.Data.DataColumn

        Private columnZANNAME4 As Global.System.Data.DataColumn

        Private columnZIKYU As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESCNAME2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBAN
            End Get
        End Property

        Public ReadOnly Property COMMENT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENT1
            End Get
        End Property

        Public ReadOnly Property COMMENT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENT2
            End Get
        End Property

        Public ReadOnly Property COMMENT3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENT3
            End Get
        End Property

        Public ReadOnly Property COMMENT4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENT4
            End Get
        End Property

        Public ReadOnly Property COMMENT5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENT5
            End Get
        End Property

        Public ReadOnly Property FREEMIDASHI1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREEMIDASHI1
            End Get
        End Property

        Public ReadOnly Property FREEMIDASHI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREEMIDASHI2
            End Get
        End Property

        Public ReadOnly Property FREEMIDASHI3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREEMIDASHI3
            End Get
        End Property

        Public ReadOnly Property FREEMIDASHI4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREEMIDASHI4
            End Get
        End Property

        Public ReadOnly Property FREEMIDASHI5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREEMIDASHI5
            End Get
        End Property

        Public ReadOnly Property FURIGANAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFURIGANA
            End Get
        End Property

        Public ReadOnly Property FUSYUROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUSYURO
            End Get
        End Property

        Public ReadOnly Property GETUKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGETUKYU
            End Get
        End Property

        Public ReadOnly Property HASUBANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHASUBAN
            End Get
        End Property

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KEISANHASU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEISANHASU1
            End Get
        End Property

        Public ReadOnly Property KEISANHASU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEISANHASU2
            End Get
        End Property

        Public ReadOnly Property KEISANHASU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEISANHASU3
            End Get
        End Property

        Public ReadOnly Property KEISANHASU4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEISANHASU4
            End Get
        End Property

        Public ReadOnly Property KEISANHASU6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEISANHASU6
            End Get
        End Property

        Public ReadOnly Property KEKKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEKKIN
            End Get
        End Property

        Public ReadOnly Property KENKOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKENKOKU
            End Get
        End Property

        Public ReadOnly Property KNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKNAME
            End Get
        End Property

        Public ReadOnly Property KOUSEIKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOUSEIKU
            End Get
        End Property

        Public ReadOnly Property NITIKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNITIKYU
            End Get
        End Property

        Public ReadOnly Property NKYUSYAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNKYUSYA
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property SAN_GAITEATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAN_GAITEATE
            End Get
        End Property

        Public ReadOnly Property SAN_GENTEATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAN_GENTEATE
            End Get
        End Property

        Public ReadOnly Property SAN_KENHOKIGOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAN_KENHOKIGO
            End Get
        End Property

        Public ReadOnly Property SAN_KENHOKIGO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAN_KENHOKIGO2
            End Get
        End Property

        Public ReadOnly Property SAN_KIKINKANYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAN_KIKINKANYU
            End Get
        End Property

        Public ReadOnly Property SYOYOKIKANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYOKIKAN
            End Get
        End Property

        Public ReadOnly Property YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYEAR
            End Get
        End Property

        Public ReadOnly Property YUKYU_FUYOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_FUYOKU
            End Get
        End Property

        Public ReadOnly Property YUKYU_GENDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_GENDO
            End Get
        End Property

        Public ReadOnly Property YUKYU_KASANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KASAN
            End Get
        End Property

        Public ReadOnly Property YUKYU_KOSINMMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KOSINMM
            End Get
        End Property

        Public ReadOnly Property YUKYU_KOSINYMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KOSINYM
            End Get
        End Property

        Public ReadOnly Property YUKYU_KURIKOSIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KURIKOSI
            End Get
        End Property

        Public ReadOnly Property YUKYU_MINUSKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_MINUSKU
            End Get
        End Property

        Public ReadOnly Property ZANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZAN
            End Get
        End Property

        Public ReadOnly Property ZANHFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANHF
            End Get
        End Property

        Public ReadOnly Property ZANHSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANHS
            End Get
        End Property

        Public ReadOnly Property ZANKFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANKF
            End Get
        End Property

        Public ReadOnly Property ZANKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANKS
            End Get
        End Property

        Public ReadOnly Property ZANNAME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANNAME1
            End Get
        End Property

        Public ReadOnly Property ZANNAME2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANNAME2
            End Get
        End Property

        Public ReadOnly Property ZANNAME3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANNAME3
            End Get
        End Property

        Public ReadOnly Property ZANNAME4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANNAME4
            End Get
        End Property

        Public ReadOnly Property ZIKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZIKYU
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESCNAME2Row
            Get
                Return CType(Me.Rows(index), ESCNAME2Row)
            End Get
        End Property

        Public Event ESCNAME2RowChanging As ESCNAME2RowChangeEventHandler

        Public Event ESCNAME2RowChanged As ESCNAME2RowChangeEventHandler

        Public Event ESCNAME2RowDeleting As ESCNAME2RowChangeEventHandler

        Public Event ESCNAME2RowDeleted As ESCNAME2RowChangeEventHandler

        Public Overloads Sub AddESCNAME2Row(ByVal row As ESCNAME2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddESCNAME2Row(ByVal pBAN As String, ByVal pCOMMENT1 As String, ByVal pCOMMENT2 As String, ByVal pCOMMENT3 As String, ByVal pCOMMENT4 As String, ByVal pCOMMENT5 As String, ByVal pFREEMIDASHI1 As String, ByVal pFREEMIDASHI2 As String, ByVal pFREEMIDASHI3 As String, ByVal pFREEMIDASHI4 As String, ByVal pFREEMIDASHI5 As String, ByVal pFURIGANA As String, ByVal pFUSYURO As String, ByVal pGETUKYU As String, ByVal pHASUBAN As String, ByVal pJimushoID As String, ByVal pKEISANHASU1 As String, ByVal pKEISANHASU2 As String, ByVal pKEISANHASU3 As String, ByVal pKEISANHASU4 As String, ByVal pKEISANHASU6 As String, ByVal pKEKKIN As String, ByVal pKENKOKU As String, ByVal pKNAME As String, ByVal pKOUSEIKU As String, ByVal pNITIKYU As String, ByVal pNKYUSYA As String, ByVal pNaibuID As Integer, ByVal pSAN_GAITEATE As String, ByVal pSAN_GENTEATE As String, ByVal pSAN_KENHOKIGO As String, ByVal pSAN_KENHOKIGO2 As String, ByVal pSAN_KIKINKANYU As String, ByVal pSYOYOKIKAN As String, ByVal pYEAR As String, ByVal pYUKYU_FUYOKU As String, ByVal pYUKYU_GENDO As String, ByVal pYUKYU_KASAN As String, ByVal pYUKYU_KOSINMM As String, ByVal pYUKYU_KOSINYM As String, ByVal pYUKYU_KURIKOSI As String, ByVal pYUKYU_MINUSKU As String, ByVal pZAN As String, ByVal pZANHF As String, ByVal pZANHS As String, ByVal pZANKF As String, ByVal pZANKS As String, ByVal pZANNAME1 As String, ByVal pZANNAME2 As String, ByVal pZANNAME3 As String, ByVal pZANNAME4 As String, ByVal pZIKYU As String) As ESCNAME2Row
            Dim rowESCNAME2Row As ESCNAME2Row = CType(Me.NewRow(), ESCNAME2Row)
            rowESCNAME2Row.ItemArray = New Object() {pBAN, pCOMMENT1, pCOMMENT2, pCOMMENT3, pCOMMENT4, pCOMMENT5, pFREEMIDASHI1, pFREEMIDASHI2, pFREEMIDASHI3, pFREEMIDASHI4, pFREEMIDASHI5, pFURIGANA, pFUSYURO, pGETUKYU, pHASUBAN, pJimushoID, pKEISANHASU1, pKEISANHASU2, pKEISANHASU3, pKEISANHASU4, pKEISANHASU6, pKEKKIN, pKENKOKU, pKNAME, pKOUSEIKU, pNITIKYU, pNKYUSYA, pNaibuID, pSAN_GAITEATE, pSAN_GENTEATE, pSAN_KENHOKIGO, pSAN_KENHOKIGO2, pSAN_KIKINKANYU, pSYOYOKIKAN, pYEAR, pYUKYU_FUYOKU, pYUKYU_GENDO, pYUKYU_KASAN, pYUKYU_KOSINMM, pYUKYU_KOSINYM, pYUKYU_KURIKOSI, pYUKYU_MINUSKU, pZAN, pZANHF, pZANHS, pZANKF, pZANKS, pZANNAME1, pZANNAME2, pZANNAME3, pZANNAME4, pZIKYU}
            Me.Rows.Add(rowESCNAME2Row)
            Return rowESCNAME2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESCNAME2DataTable = CType(MyBase.Clone(), ESCNAME2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESCNAME2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBAN = MyBase.Columns("BAN")
            Me.columnCOMMENT1 = MyBase.Columns("COMMENT1")
            Me.columnCOMMENT2 = MyBase.Columns("COMMENT2")
            Me.columnCOMMENT3 = MyBase.Columns("COMMENT3")
            Me.columnCOMMENT4 = MyBase.Columns("COMMENT4")
            Me.columnCOMMENT5 = MyBase.Columns("COMMENT5")
            Me.columnFREEMIDASHI1 = MyBase.Columns("FREEMIDASHI1")
            Me.columnFREEMIDASHI2 = MyBase.Columns("FREEMIDASHI2")
            Me.columnFREEMIDASHI3 = MyBase.Columns("FREEMIDASHI3")
            Me.columnFREEMIDASHI4 = MyBase.Columns("FREEMIDASHI4")
            Me.columnFREEMIDASHI5 = MyBase.Columns("FREEMIDASHI5")
            Me.columnFURIGANA = MyBase.Columns("FURIGANA")
            Me.columnFUSYURO = MyBase.Columns("FUSYURO")
            Me.columnGETUKYU = MyBase.Columns("GETUKYU")
            Me.columnHASUBAN = MyBase.Columns("HASUBAN")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKEISANHASU1 = MyBase.Columns("KEISANHASU1")
            Me.columnKEISANHASU2 = MyBase.Columns("KEISANHASU2")
            Me.columnKEISANHASU3 = MyBase.Columns("KEISANHASU3")
            Me.columnKEISANHASU4 = MyBase.Columns("KEISANHASU4")
            Me.columnKEISANHASU6 = MyBase.Columns("KEISANHASU6")
            Me.columnKEKKIN = MyBase.Columns("KEKKIN")
            Me.columnKENKOKU = MyBase.Columns("KENKOKU")
            Me.columnKNAME = MyBase.Columns("KNAME")
            Me.columnKOUSEIKU = MyBase.Columns("KOUSEIKU")
            Me.columnNITIKYU = MyBase.Columns("NITIKYU")
            Me.columnNKYUSYA = MyBase.Columns("NKYUSYA")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnSAN_GAITEATE = MyBase.Columns("SAN_GAITEATE")
            Me.columnSAN_GENTEATE = MyBase.Columns("SAN_GENTEATE")
            Me.columnSAN_KENHOKIGO = MyBase.Columns("SAN_KENHOKIGO")
            Me.columnSAN_KENHOKIGO2 = MyBase.Columns("SAN_KENHOKIGO2")
            Me.columnSAN_KIKINKANYU = MyBase.Columns("SAN_KIKINKANYU")
            Me.columnSYOYOKIKAN = MyBase.Columns("SYOYOKIKAN")
            Me.columnYEAR = MyBase.Columns("YEAR")
            Me.columnYUKYU_FUYOKU = MyBase.Columns("YUKYU_FUYOKU")
            Me.columnYUKYU_GENDO = MyBase.Columns("YUKYU_GENDO")
            Me.columnYUKYU_KASAN = MyBase.Columns("YUKYU_KASAN")
            Me.columnYUKYU_KOSINMM = MyBase.Columns("YUKYU_KOSINMM")
            Me.columnYUKYU_KOSINYM = MyBase.Columns("YUKYU_KOSINYM")
            Me.columnYUKYU_KURIKOSI = MyBase.Columns("YUKYU_KURIKOSI")
            Me.columnYUKYU_MINUSKU = MyBase.Columns("YUKYU_MINUSKU")
            Me.columnZAN = MyBase.Columns("ZAN")
            Me.columnZANHF = MyBase.Columns("ZANHF")
            Me.columnZANHS = MyBase.Columns("ZANHS")
            Me.columnZANKF = MyBase.Columns("ZANKF")
            Me.columnZANKS = MyBase.Columns("ZANKS")
            Me.columnZANNAME1 = MyBase.Columns("ZANNAME1")
            Me.columnZANNAME2 = MyBase.Columns("ZANNAME2")
            Me.columnZANNAME3 = MyBase.Columns("ZANNAME3")
            Me.columnZANNAME4 = MyBase.Columns("ZANNAME4")
            Me.columnZIKYU = MyBase.Columns("ZIKYU")
        End Sub

        Private Sub InitClass()
            Me.columnBAN = New Global.System.Data.DataColumn("BAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBAN)
            Me.columnCOMMENT1 = New Global.System.Data.DataColumn("COMMENT1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENT1)
            Me.columnCOMMENT2 = New Global.System.Data.DataColumn("COMMENT2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENT2)
            Me.columnCOMMENT3 = New Global.System.Data.DataColumn("COMMENT3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENT3)
            Me.columnCOMMENT4 = New Global.System.Data.DataColumn("COMMENT4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENT4)
            Me.columnCOMMENT5 = New Global.System.Data.DataColumn("COMMENT5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENT5)
            Me.columnFREEMIDASHI1 = New Global.System.Data.DataColumn("FREEMIDASHI1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREEMIDASHI1)
            Me.columnFREEMIDASHI2 = New Global.System.Data.DataColumn("FREEMIDASHI2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREEMIDASHI2)
            Me.columnFREEMIDASHI3 = New Global.System.Data.DataColumn("FREEMIDASHI3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREEMIDASHI3)
            Me.columnFREEMIDASHI4 = New Global.System.Data.DataColumn("FREEMIDASHI4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREEMIDASHI4)
            Me.columnFREEMIDASHI5 = New Global.System.Data.DataColumn("FREEMIDASHI5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREEMIDASHI5)
            Me.columnFURIGANA = New Global.System.Data.DataColumn("FURIGANA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFURIGANA)
            Me.columnFUSYURO = New Global.System.Data.DataColumn("FUSYURO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYURO)
            Me.columnGETUKYU = New Global.System.Data.DataColumn("GETUKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGETUKYU)
            Me.columnHASUBAN = New Global.System.Data.DataColumn("HASUBAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHASUBAN)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnKEISANHASU1 = New Global.System.Data.DataColumn("KEISANHASU1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEISANHASU1)
            Me.columnKEISANHASU2 = New Global.System.Data.DataColumn("KEISANHASU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEISANHASU2)
            Me.columnKEISANHASU3 = New Global.System.Data.DataColumn("KEISANHASU3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEISANHASU3)
            Me.columnKEISANHASU4 = New Global.System.Data.DataColumn("KEISANHASU4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEISANHASU4)
            Me.columnKEISANHASU6 = New Global.System.Data.DataColumn("KEISANHASU6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEISANHASU6)
            Me.columnKEKKIN = New Global.System.Data.DataColumn("KEKKIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEKKIN)
            Me.columnKENKOKU = New Global.System.Data.DataColumn("KENKOKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKENKOKU)
            Me.columnKNAME = New Global.System.Data.DataColumn("KNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKNAME)
            Me.columnKOUSEIKU = New Global.System.Data.DataColumn("KOUSEIKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOUSEIKU)
            Me.columnNITIKYU = New Global.System.Data.DataColumn("NITIKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNITIKYU)
            Me.columnNKYUSYA = New Global.System.Data.DataColumn("NKYUSYA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNKYUSYA)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnSAN_GAITEATE = New Global.System.Data.DataColumn("SAN_GAITEATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAN_GAITEATE)
            Me.columnSAN_GENTEATE = New Global.System.Data.DataColumn("SAN_GENTEATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAN_GENTEATE)
            Me.columnSAN_KENHOKIGO = New Global.System.Data.DataColumn("SAN_KENHOKIGO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAN_KENHOKIGO)
            Me.columnSAN_KENHOKIGO2 = New Global.System.Data.DataColumn("SAN_KENHOKIGO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAN_KENHOKIGO2)
            Me.columnSAN_KIKINKANYU = New Global.System.Data.DataColumn("SAN_KIKINKANYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAN_KIKINKANYU)
            Me.columnSYOYOKIKAN = New Global.System.Data.DataColumn("SYOYOKIKAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYOKIKAN)
            Me.columnYEAR = New Global.System.Data.DataColumn("YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYEAR)
            Me.columnYUKYU_FUYOKU = New Global.System.Data.DataColumn("YUKYU_FUYOKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_FUYOKU)
            Me.columnYUKYU_GENDO = New Global.System.Data.DataColumn("YUKYU_GENDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_GENDO)
            Me.columnYUKYU_KASAN = New Global.System.Data.DataColumn("YUKYU_KASAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_KASAN)
            Me.columnYUKYU_KOSINMM = New Global.System.Data.DataColumn("YUKYU_KOSINMM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_KOSINMM)
            Me.columnYUKYU_KOSINYM = New Global.System.Data.DataColumn("YUKYU_KOSINYM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_KOSINYM)
            Me.columnYUKYU_KURIKOSI = New Global.System.Data.DataColumn("YUKYU_KURIKOSI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_KURIKOSI)
            Me.columnYUKYU_MINUSKU = New Global.System.Data.DataColumn("YUKYU_MINUSKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_MINUSKU)
            Me.columnZAN = New Global.System.Data.DataColumn("ZAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZAN)
            Me.columnZANHF = New Global.System.Data.DataColumn("ZANHF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANHF)
            Me.columnZANHS = New Global.System.Data.DataColumn("ZANHS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANHS)
            Me.columnZANKF = New Global.System.Data.DataColumn("ZANKF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANKF)
            Me.columnZANKS = New Global.System.Data.DataColumn("ZANKS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANKS)
            Me.columnZANNAME1 = New Global.System.Data.DataColumn("ZANNAME1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANNAME1)
            Me.columnZANNAME2 = New Global.System.Data.DataColumn("ZANNAME2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANNAME2)
            Me.columnZANNAME3 = New Global.System.Data.DataColumn("ZANNAME3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANNAME3)
            Me.columnZANNAME4 = New Global.System.Data.DataColumn("ZANNAME4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANNAME4)
            Me.columnZIKYU = New Global.System.Data.DataColumn("ZIKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZIKYU)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,KCODE,DAMY0,KNAME,DAMY1,ADRESS1,ADRESS2,YEAR,ZANHF,ZANHS,ZANKF,ZANKS,DAMY2,HASUBAN,KENKOKU,KOUSEIKU,KIN,BAN,KEKKIN,FUSYURO,T_1,T_2,SYOYOKIKAN,DAMY3,FURIGANA,GETUKYU,NITIKYU,ZIKYU,NKYUSYA,FGETUKYU,FNITIKYU,FZIKYU,ZAN,DAMY4,KEISANHASU1,KEISANHASU2,KEISANHASU3,KEISANHASU4,KEISANHASU5,KEISANHASU6,DAMY5,SAN_JIGYOMEI,SAN_TEL,SAN_KENHOKIGO,SAN_NENKINBANGO,SAN_YOKHARAI,SAN_KIKINKANYU,SAN_JIKYUJIKAN,SAN_JIKYUDAY,SAN_GAITEATE,SAN_GENTEATE,SAN_KAISITUKI,SAN_SYOKYUTUKI,SAN_KOSINDAY,SAN_KENHOKIGO2,SAN_NENKINBANGO2,DAMY6,FREEMIDASHI1,FREEMIDASHI2,FREEMIDASHI3,FREEMIDASHI4,FREEMIDASHI5,DAMY7,YUKYU_KURIKOSI,SANTEI_GEHEN_F,SANTEI_KOSIN_F,RINJI_F,ZANNAME1,ZANNAME2,ZANNAME3,ZANNAME4,COMMENT1,COMMENT2,COMMENT3,COMMENT4,COMMENT5,HASUKIN,YUKYU_KOSINYM,YUKYU_GENDO,YUKYU_KOSINMM,YUKYU_MINUSKU,YUKYU_FUYOKU,YUKYU_KASAN,YUKYU_F")
        End Sub

        Public Function NewESCNAME2Row() As ESCNAME2Row
            Return CType(Me.NewRow(), ESCNAME2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESCNAME2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESCNAME2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESCNAME2RowChanged(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESCNAME2RowChanging(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESCNAME2RowDeleted(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESCNAME2RowDeleting(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Public Sub RemoveESCNAME2Row(ByVal row As ESCNAME2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESCNAME2Row
        Inherits Global.System.Data.DataRow

        Private tableESCNAME2 As ESCNAME2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESCNAME2 = CType(Me.Table, ESCNAME2DataTable)
        End Sub

        Public Property NBAN() As Object
            Get
                Return Me(Me.tableESCNAME2.BANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.BANColumn.ColumnName) = value
            End Set
        End Property

        Public Property BAN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.BANColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.BANColumn.ColumnName) = value
            End Set
        End Property

        Public Property NCOMMENT1() As Object
            Get
                Return Me(Me.tableESCNAME2.COMMENT1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.COMMENT1Column.ColumnName) = value
            End Set
        End Property

        Public Property COMMENT1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.COMMENT1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.COMMENT1Column.ColumnName) = value
            End Set
        End Property

        Public Property NCOMMENT2() As Object
            Get
                Return Me(Me.tableESCNAME2.COMMENT2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.COMMENT2Column.ColumnName) = value
            End Set
        End Property

        Public Property COMMENT2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.COMMENT2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.COMMENT2Column.ColumnName) = value
            End Set
        End Property

        Public Property NCOMMENT3() As Object
            Get
                Return Me(Me.tableESCNAME2.COMMENT3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.COMMENT3Column.ColumnName) = value
            End Set
        End Property

        Public Property COMMENT3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.COMMENT3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.COMMENT3Column.ColumnName) = value
            End Set
        End Property

        Public Property NCOMMENT4() As Object
            Get
                Return Me(Me.tableESCNAME2.COMMENT4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.COMMENT4Column.ColumnName) = value
            End Set
        End Property

        Public Property COMMENT4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.COMMENT4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.COMMENT4Column.ColumnName) = value
            End Set
        End Property

        Public Property NCOMMENT5() As Object
            Get
                Return Me(Me.tableESCNAME2.COMMENT5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.COMMENT5Column.ColumnName) = value
            End Set
        End Property

        Public Property COMMENT5() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.COMMENT5Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.COMMENT5Column.ColumnName) = value
            End Set
        End Property

        Public Property NFREEMIDASHI1() As Object
            Get
                Return Me(Me.tableESCNAME2.FREEMIDASHI1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FREEMIDASHI1Column.ColumnName) = value
            End Set
        End Property

        Public Property FREEMIDASHI1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FREEMIDASHI1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FREEMIDASHI1Column.ColumnName) = value
            End Set
        End Property

        Public Property NFREEMIDASHI2() As Object
            Get
                Return Me(Me.tableESCNAME2.FREEMIDASHI2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FREEMIDASHI2Column.ColumnName) = value
            End Set
        End Property

        Public Property FREEMIDASHI2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FREEMIDASHI2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FREEMIDASHI2Column.ColumnName) = value
            End Set
        End Property

        Public Property NFREEMIDASHI3() As Object
            Get
                Return Me(Me.tableESCNAME2.FREEMIDASHI3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FREEMIDASHI3Column.ColumnName) = value
            End Set
        End Property

        Public Property FREEMIDASHI3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FREEMIDASHI3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FREEMIDASHI3Column.ColumnName) = value
            End Set
        End Property

        Public Property NFREEMIDASHI4() As Object
            Get
                Return Me(Me.tableESCNAME2.FREEMIDASHI4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FREEMIDASHI4Column.ColumnName) = value
            End Set
        End Property

        Public Property FREEMIDASHI4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FREEMIDASHI4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FREEMIDASHI4Column.ColumnName) = value
            End Set
        End Property

        Public Property NFREEMIDASHI5() As Object
            Get
                Return Me(Me.tableESCNAME2.FREEMIDASHI5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FREEMIDASHI5Column.ColumnName) = value
            End Set
        End Property

        Public Property FREEMIDASHI5() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FREEMIDASHI5Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FREEMIDASHI5Column.ColumnName) = value
            End Set
        End Property

        Public Property NFURIGANA() As Object
            Get
                Return Me(Me.tableESCNAME2.FURIGANAColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FURIGANAColumn.ColumnName) = value
            End Set
        End Property

        Public Property FURIGANA() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FURIGANAColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FURIGANAColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFUSYURO() As Object
            Get
                Return Me(Me.tableESCNAME2.FUSYUROColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.FUSYUROColumn.ColumnName) = value
            End Set
        End Property

        Public Property FUSYURO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.FUSYUROColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.FUSYUROColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGETUKYU() As Object
            Get
                Return Me(Me.tableESCNAME2.GETUKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.GETUKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property GETUKYU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.GETUKYUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.GETUKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHASUBAN() As Object
            Get
                Return Me(Me.tableESCNAME2.HASUBANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.HASUBANColumn.ColumnName) = value
            End Set
        End Property

        Public Property HASUBAN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.HASUBANColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.HASUBANColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESCNAME2.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKEISANHASU1() As Object
            Get
                Return Me(Me.tableESCNAME2.KEISANHASU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KEISANHASU1Column.ColumnName) = value
            End Set
        End Property

        Public Property KEISANHASU1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KEISANHASU1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KEISANHASU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKEISANHASU2() As Object
            Get
                Return Me(Me.tableESCNAME2.KEISANHASU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KEISANHASU2Column.ColumnName) = value
            End Set
        End Property

        Public Property KEISANHASU2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KEISANHASU2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KEISANHASU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKEISANHASU3() As Object
            Get
                Return Me(Me.tableESCNAME2.KEISANHASU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KEISANHASU3Column.ColumnName) = value
            End Set
        End Property

        Public Property KEISANHASU3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KEISANHASU3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KEISANHASU3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKEISANHASU4() As Object
            Get
                Return Me(Me.tableESCNAME2.KEISANHASU4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KEISANHASU4Column.ColumnName) = value
            End Set
        End Property

        Public Property KEISANHASU4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KEISANHASU4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KEISANHASU4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKEISANHASU6() As Object
            Get
                Return Me(Me.tableESCNAME2.KEISANHASU6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KEISANHASU6Column.ColumnName) = value
            End Set
        End Property

        Public Property KEISANHASU6() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KEISANHASU6Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KEISANHASU6Column.ColumnName) = value
            End Set
        End Property

        Public Property NKEKKIN() As Object
            Get
                Return Me(Me.tableESCNAME2.KEKKINColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KEKKINColumn.ColumnName) = value
            End Set
        End Property

        Public Property KEKKIN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KEKKINColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KEKKINColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKENKOKU() As Object
            Get
                Return Me(Me.tableESCNAME2.KENKOKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KENKOKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property KENKOKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KENKOKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KENKOKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKNAME() As Object
            Get
                Return Me(Me.tableESCNAME2.KNAMEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KNAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property KNAME() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KNAMEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KNAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOUSEIKU() As Object
            Get
                Return Me(Me.tableESCNAME2.KOUSEIKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.KOUSEIKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOUSEIKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.KOUSEIKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.KOUSEIKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNITIKYU() As Object
            Get
                Return Me(Me.tableESCNAME2.NITIKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.NITIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NITIKYU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.NITIKYUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.NITIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNKYUSYA() As Object
            Get
                Return Me(Me.tableESCNAME2.NKYUSYAColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.NKYUSYAColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKYUSYA() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.NKYUSYAColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.NKYUSYAColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESCNAME2.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESCNAME2.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableESCNAME2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSAN_GAITEATE() As Object
            Get
                Return Me(Me.tableESCNAME2.SAN_GAITEATEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.SAN_GAITEATEColumn.ColumnName) = value
            End Set
        End Property

        Public Property SAN_GAITEATE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.SAN_GAITEATEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.SAN_GAITEATEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSAN_GENTEATE() As Object
            Get
                Return Me(Me.tableESCNAME2.SAN_GENTEATEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.SAN_GENTEATEColumn.ColumnName) = value
            End Set
        End Property

        Public Property SAN_GENTEATE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.SAN_GENTEATEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.SAN_GENTEATEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSAN_KENHOKIGO() As Object
            Get
                Return Me(Me.tableESCNAME2.SAN_KENHOKIGOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.SAN_KENHOKIGOColumn.ColumnName) = value
            End Set
        End Property

        Public Property SAN_KENHOKIGO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.SAN_KENHOKIGOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.SAN_KENHOKIGOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSAN_KENHOKIGO2() As Object
            Get
                Return Me(Me.tableESCNAME2.SAN_KENHOKIGO2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.SAN_KENHOKIGO2Column.ColumnName) = value
            End Set
        End Property

        Public Property SAN_KENHOKIGO2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.SAN_KENHOKIGO2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.SAN_KENHOKIGO2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSAN_KIKINKANYU() As Object
            Get
                Return Me(Me.tableESCNAME2.SAN_KIKINKANYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.SAN_KIKINKANYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property SAN_KIKINKANYU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.SAN_KIKINKANYUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.SAN_KIKINKANYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYOKIKAN() As Object
            Get
                Return Me(Me.tableESCNAME2.SYOYOKIKANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.SYOYOKIKANColumn.ColumnName) = value
            End Set
        End Property

        Public Property SYOYOKIKAN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.SYOYOKIKANColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.SYOYOKIKANColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYEAR() As Object
            Get
                Return Me(Me.tableESCNAME2.YEARColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YEARColumn.ColumnName) = value
            End Set
        End Property

        Public Property YEAR() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YEARColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YEARColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_FUYOKU() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_FUYOKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_FUYOKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_FUYOKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_FUYOKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_FUYOKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_GENDO() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_GENDOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_GENDOColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_GENDO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_GENDOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_GENDOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_KASAN() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_KASANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_KASANColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_KASAN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_KASANColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_KASANColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_KOSINMM() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_KOSINMMColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_KOSINMMColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_KOSINMM() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_KOSINMMColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_KOSINMMColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_KOSINYM() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_KOSINYMColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_KOSINYMColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_KOSINYM() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_KOSINYMColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_KOSINYMColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_KURIKOSI() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_KURIKOSIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_KURIKOSIColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_KURIKOSI() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_KURIKOSIColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_KURIKOSIColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYUKYU_MINUSKU() As Object
            Get
                Return Me(Me.tableESCNAME2.YUKYU_MINUSKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.YUKYU_MINUSKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_MINUSKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.YUKYU_MINUSKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.YUKYU_MINUSKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZAN() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZAN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZANHF() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANHFColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANHFColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZANHF() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANHFColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANHFColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZANHS() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANHSColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANHSColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZANHS() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANHSColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANHSColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZANKF() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANKFColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANKFColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZANKF() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANKFColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANKFColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZANKS() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANKSColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANKSColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZANKS() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANKSColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANKSColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZANNAME1() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANNAME1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property ZANNAME1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANNAME1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property NZANNAME2() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANNAME2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property ZANNAME2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANNAME2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property NZANNAME3() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANNAME3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANNAME3Column.ColumnName) = value
            End Set
        End Property

        Public Property ZANNAME3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANNAME3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANNAME3Column.ColumnName) = value
            End Set
        End Property

        Public Property NZANNAME4() As Object
            Get
                Return Me(Me.tableESCNAME2.ZANNAME4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZANNAME4Column.ColumnName) = value
            End Set
        End Property

        Public Property ZANNAME4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZANNAME4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZANNAME4Column.ColumnName) = value
            End Set
        End Property

        Public Property NZIKYU() As Object
            Get
                Return Me(Me.tableESCNAME2.ZIKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESCNAME2.ZIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZIKYU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESCNAME2.ZIKYUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESCNAME2.ZIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsBANNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.BANColumn.ColumnName)
        End Function

        Public Sub SetBANNull()
            Me(Me.tableESCNAME2.BANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCOMMENT1Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.COMMENT1Column.ColumnName)
        End Function

        Public Sub SetCOMMENT1Null()
            Me(Me.tableESCNAME2.COMMENT1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCOMMENT2Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.COMMENT2Column.ColumnName)
        End Function

        Public Sub SetCOMMENT2Null()
            Me(Me.tableESCNAME2.COMMENT2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCOMMENT3Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.COMMENT3Column.ColumnName)
        End Function

        Public Sub SetCOMMENT3Null()
            Me(Me.tableESCNAME2.COMMENT3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCOMMENT4Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.COMMENT4Column.ColumnName)
        End Function

        Public Sub SetCOMMENT4Null()
            Me(Me.tableESCNAME2.COMMENT4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCOMMENT5Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.COMMENT5Column.ColumnName)
        End Function

        Public Sub SetCOMMENT5Null()
            Me(Me.tableESCNAME2.COMMENT5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFREEMIDASHI1Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FREEMIDASHI1Column.ColumnName)
        End Function

        Public Sub SetFREEMIDASHI1Null()
            Me(Me.tableESCNAME2.FREEMIDASHI1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFREEMIDASHI2Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FREEMIDASHI2Column.ColumnName)
        End Function

        Public Sub SetFREEMIDASHI2Null()
            Me(Me.tableESCNAME2.FREEMIDASHI2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFREEMIDASHI3Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FREEMIDASHI3Column.ColumnName)
        End Function

        Public Sub SetFREEMIDASHI3Null()
            Me(Me.tableESCNAME2.FREEMIDASHI3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFREEMIDASHI4Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FREEMIDASHI4Column.ColumnName)
        End Function

        Public Sub SetFREEMIDASHI4Null()
            Me(Me.tableESCNAME2.FREEMIDASHI4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFREEMIDASHI5Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FREEMIDASHI5Column.ColumnName)
        End Function

        Public Sub SetFREEMIDASHI5Null()
            Me(Me.tableESCNAME2.FREEMIDASHI5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFURIGANANull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FURIGANAColumn.ColumnName)
        End Function

        Public Sub SetFURIGANANull()
            Me(Me.tableESCNAME2.FURIGANAColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFUSYURONull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.FUSYUROColumn.ColumnName)
        End Function

        Public Sub SetFUSYURONull()
            Me(Me.tableESCNAME2.FUSYUROColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGETUKYUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.GETUKYUColumn.ColumnName)
        End Function

        Public Sub SetGETUKYUNull()
            Me(Me.tableESCNAME2.GETUKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHASUBANNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.HASUBANColumn.ColumnName)
        End Function

        Public Sub SetHASUBANNull()
            Me(Me.tableESCNAME2.HASUBANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableESCNAME2.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKEISANHASU1Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KEISANHASU1Column.ColumnName)
        End Function

        Public Sub SetKEISANHASU1Null()
            Me(Me.tableESCNAME2.KEISANHASU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKEISANHASU2Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KEISANHASU2Column.ColumnName)
        End Function

        Public Sub SetKEISANHASU2Null()
            Me(Me.tableESCNAME2.KEISANHASU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKEISANHASU3Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KEISANHASU3Column.ColumnName)
        End Function

        Public Sub SetKEISANHASU3Null()
            Me(Me.tableESCNAME2.KEISANHASU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKEISANHASU4Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KEISANHASU4Column.ColumnName)
        End Function

        Public Sub SetKEISANHASU4Null()
            Me(Me.tableESCNAME2.KEISANHASU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKEISANHASU6Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KEISANHASU6Column.ColumnName)
        End Function

        Public Sub SetKEISANHASU6Null()
            Me(Me.tableESCNAME2.KEISANHASU6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKEKKINNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KEKKINColumn.ColumnName)
        End Function

        Public Sub SetKEKKINNull()
            Me(Me.tableESCNAME2.KEKKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKENKOKUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KENKOKUColumn.ColumnName)
        End Function

        Public Sub SetKENKOKUNull()
            Me(Me.tableESCNAME2.KENKOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKNAMENull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KNAMEColumn.ColumnName)
        End Function

        Public Sub SetKNAMENull()
            Me(Me.tableESCNAME2.KNAMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOUSEIKUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.KOUSEIKUColumn.ColumnName)
        End Function

        Public Sub SetKOUSEIKUNull()
            Me(Me.tableESCNAME2.KOUSEIKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNITIKYUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.NITIKYUColumn.ColumnName)
        End Function

        Public Sub SetNITIKYUNull()
            Me(Me.tableESCNAME2.NITIKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNKYUSYANull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.NKYUSYAColumn.ColumnName)
        End Function

        Public Sub SetNKYUSYANull()
            Me(Me.tableESCNAME2.NKYUSYAColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableESCNAME2.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSAN_GAITEATENull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.SAN_GAITEATEColumn.ColumnName)
        End Function

        Public Sub SetSAN_GAITEATENull()
            Me(Me.tableESCNAME2.SAN_GAITEATEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSAN_GENTEATENull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.SAN_GENTEATEColumn.ColumnName)
        End Function

        Public Sub SetSAN_GENTEATENull()
            Me(Me.tableESCNAME2.SAN_GENTEATEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSAN_KENHOKIGONull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.SAN_KENHOKIGOColumn.ColumnName)
        End Function

        Public Sub SetSAN_KENHOKIGONull()
            Me(Me.tableESCNAME2.SAN_KENHOKIGOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSAN_KENHOKIGO2Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.SAN_KENHOKIGO2Column.ColumnName)
        End Function

        Public Sub SetSAN_KENHOKIGO2Null()
            Me(Me.tableESCNAME2.SAN_KENHOKIGO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSAN_KIKINKANYUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.SAN_KIKINKANYUColumn.ColumnName)
        End Function

        Public Sub SetSAN_KIKINKANYUNull()
            Me(Me.tableESCNAME2.SAN_KIKINKANYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSYOYOKIKANNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.SYOYOKIKANColumn.ColumnName)
        End Function

        Public Sub SetSYOYOKIKANNull()
            Me(Me.tableESCNAME2.SYOYOKIKANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYEARNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YEARColumn.ColumnName)
        End Function

        Public Sub SetYEARNull()
            Me(Me.tableESCNAME2.YEARColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_FUYOKUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_FUYOKUColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_FUYOKUNull()
            Me(Me.tableESCNAME2.YUKYU_FUYOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_GENDONull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_GENDOColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_GENDONull()
            Me(Me.tableESCNAME2.YUKYU_GENDOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_KASANNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_KASANColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_KASANNull()
            Me(Me.tableESCNAME2.YUKYU_KASANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_KOSINMMNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_KOSINMMColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_KOSINMMNull()
            Me(Me.tableESCNAME2.YUKYU_KOSINMMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_KOSINYMNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_KOSINYMColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_KOSINYMNull()
            Me(Me.tableESCNAME2.YUKYU_KOSINYMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_KURIKOSINull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_KURIKOSIColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_KURIKOSINull()
            Me(Me.tableESCNAME2.YUKYU_KURIKOSIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYUKYU_MINUSKUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.YUKYU_MINUSKUColumn.ColumnName)
        End Function

        Public Sub SetYUKYU_MINUSKUNull()
            Me(Me.tableESCNAME2.YUKYU_MINUSKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANColumn.ColumnName)
        End Function

        Public Sub SetZANNull()
            Me(Me.tableESCNAME2.ZANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANHFNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANHFColumn.ColumnName)
        End Function

        Public Sub SetZANHFNull()
            Me(Me.tableESCNAME2.ZANHFColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANHSNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANHSColumn.ColumnName)
        End Function

        Public Sub SetZANHSNull()
            Me(Me.tableESCNAME2.ZANHSColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANKFNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANKFColumn.ColumnName)
        End Function

        Public Sub SetZANKFNull()
            Me(Me.tableESCNAME2.ZANKFColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANKSNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANKSColumn.ColumnName)
        End Function

        Public Sub SetZANKSNull()
            Me(Me.tableESCNAME2.ZANKSColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANNAME1Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANNAME1Column.ColumnName)
        End Function

        Public Sub SetZANNAME1Null()
            Me(Me.tableESCNAME2.ZANNAME1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANNAME2Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANNAME2Column.ColumnName)
        End Function

        Public Sub SetZANNAME2Null()
            Me(Me.tableESCNAME2.ZANNAME2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANNAME3Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANNAME3Column.ColumnName)
        End Function

        Public Sub SetZANNAME3Null()
            Me(Me.tableESCNAME2.ZANNAME3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANNAME4Null() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZANNAME4Column.ColumnName)
        End Function

        Public Sub SetZANNAME4Null()
            Me(Me.tableESCNAME2.ZANNAME4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZIKYUNull() As Boolean
            Return Me.IsNull(Me.tableESCNAME2.ZIKYUColumn.ColumnName)
        End Function

        Public Sub SetZIKYUNull()
            Me(Me.tableESCNAME2.ZIKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class ESCNAME2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESCNAME2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESCNAME2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESCNAME2Row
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
