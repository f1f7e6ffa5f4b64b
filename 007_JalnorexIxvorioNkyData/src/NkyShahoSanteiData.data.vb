' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShahoSanteiData
    ''' <summary>
    ''' Typed handle on this set's single table. It must point at the instance actually held in
    ''' Tables, which is why both InitClass and InitVars assign it.
    ''' </summary>
    Private tableT_NkyShahoSantei As T_NkyShahoSanteiDataTable

    ''' <summary>
    ''' Setup runs between BeginInit and EndInit, so the DataSet's ISupportInitialize handling
    ''' defers its end-of-initialization work until the table has been added.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking Tables up by name, so it is only as current as
    ''' the last InitClass or InitVars call.
    ''' </summary>
    Public ReadOnly Property T_NkyShahoSantei() As T_NkyShahoSanteiDataTable
        Get
            Return Me.tableT_NkyShahoSantei
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema without the rows and returns an object of the same runtime
    ''' type, which the CType relies on. InitVars then re-reads the field from the copy's own Tables
    ''' so the copy's T_NkyShahoSantei property refers to the table stored in the copy.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShahoSanteiData = CType(MyBase.Clone(), NkyShahoSanteiData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks the table up by the name "T_NkyShahoSantei", which must match the TableName set in the
    ''' table constructor. An absent name yields Nothing, leaving the field Nothing and skipping the
    ''' nested call. A same-named table of another class makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableT_NkyShahoSantei = CType(MyBase.Tables("T_NkyShahoSantei"), T_NkyShahoSanteiDataTable)
        If Me.tableT_NkyShahoSantei IsNot Nothing Then
            Me.tableT_NkyShahoSantei.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Runs from the constructor: names the set, creates the typed table and adds it to Tables.
    ''' Adding a second table of the same name to the collection raises DuplicateNameException, so
    ''' this cannot be repeated on an already built set.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyShahoSanteiData"
        Me.tableT_NkyShahoSantei = New T_NkyShahoSanteiDataTable()
        MyBase.Tables.Add(Me.tableT_NkyShahoSantei)
    End Sub

    Partial Public Class T_NkyShahoSanteiDataTable
        ''' <summary>
        ''' TableName is set before InitClass so the table carries the name that the data set's
        ''' InitVars searches for. The remaining setup then runs inside BeginInit/EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyShahoSantei"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each ...Column getter returns its stored DataColumn as is. Code that goes through these,
        ''' for example via ColumnName, avoids writing column names as literal strings.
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

        Public ReadOnly Property SanteiKaishiYmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiKaishiYm
            End Get
        End Property

        Public ReadOnly Property TekiyoKaishiYmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTekiyoKaishiYm
            End Get
        End Property

        ''' <summary>
        ''' Name columns sit beside their code columns (ShainCode/ShainName,
        ''' JigyoshoCode/JigyoshoName, BukaCode/BukaName), whereas KenpoCode is exposed here without
        ''' a paired name column.
        ''' </summary>
        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property

        Public ReadOnly Property ShainNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainName
            End Get
        End Property

        Public ReadOnly Property JigyoshoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoCode
            End Get
        End Property

        Public ReadOnly Property JigyoshoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoName
            End Get
        End Property

        Public ReadOnly Property BukaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaCode
            End Get
        End Property

        Public ReadOnly Property BukaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaName
            End Get
        End Property

        Public ReadOnly Property KenpoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoCode
            End Get
        End Property

        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        Public ReadOnly Property SanteiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiKbn
            End Get
        End Property

        Public ReadOnly Property ShahoShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoShubetsu
            End Get
        End Property

        Public ReadOnly Property HokenshaSanteiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenshaSanteiKbn
            End Get
        End Property

        ''' <summary>
        ''' The Kekka columns and the four Jyuzen columns that follow each come split into a Kenpo
        ''' column and a Kounen column, so the two are read and written separately.
        ''' </summary>
        Public ReadOnly Property KenpoToukyuKekkaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoToukyuKekka
            End Get
        End Property

        Public ReadOnly Property KounenToukyuKekkaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenToukyuKekka
            End Get
        End Property

        Public ReadOnly Property SaiSanteiTaishoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaiSanteiTaishoKbn
            End Get
        End Property

        Public ReadOnly Property JyuzenKaiteiTsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuzenKaiteiTsuki
            End Get
        End Property

        Public ReadOnly Property JyuzenKenpoHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuzenKenpoHoushu
            End Get
        End Property

        Public ReadOnly Property JyuzenKounenHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuzenKounenHoushu
            End Get
        End Property

        Public ReadOnly Property JyuzenKenpoToukyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuzenKenpoToukyu
            End Get
        End Property

        Public ReadOnly Property JyuzenKounenToukyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuzenKounenToukyu
            End Get
        End Property

        ''' <summary>
        ''' ShiharaiKisoTsuki, ShiharaiKisoNissu and KinsenShiharai each come in numbered columns 1
        ''' to 3. Of these, only the Nissu and KinsenShiharai columns have a matching ...Kbn column
        ''' for each number.
        ''' </summary>
        Public ReadOnly Property ShiharaiKisoTsuki1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoTsuki1
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoTsuki2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoTsuki2
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoTsuki3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoTsuki3
            End Get
        End Property

        ''' <summary>
        ''' For each number the value column's getter comes first and its Kbn column's getter next,
        ''' for example ShiharaiKisoNissu1 then ShiharaiKisoNissu1Kbn.
        ''' </summary>
        Public ReadOnly Property ShiharaiKisoNissu1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoNissu1
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoNissu1KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoNissu1Kbn
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoNissu2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoNissu2
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoNissu2KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoNissu2Kbn
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoNissu3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoNissu3
            End Get
        End Property

        Public ReadOnly Property ShiharaiKisoNissu3KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKisoNissu3Kbn
            End Get
        End Property

        ''' <summary>
        ''' KinsenShiharai1 to 3 repeat the same value-then-Kbn layout as the Nissu columns above.
        ''' </summary>
        Public ReadOnly Property KinsenShiharai1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai1
            End Get
        End Property

        Public ReadOnly Property KinsenShiharai1KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai1Kbn
            End Get
        End Property

        Public ReadOnly Property KinsenShiharai2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai2
            End Get
        End Property

        Public ReadOnly Property KinsenShiharai2KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai2Kbn
            End Get
        End Property

        Public ReadOnly Property KinsenShiharai3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai3
            End Get
        End Property

        Public ReadOnly Property KinsenShiharai3KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai3Kbn
            End Get
        End Property

    End Class

End Class
