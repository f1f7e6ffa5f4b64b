' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomonsakiInfoData
    ''' <summary>
    ''' Cached reference to the one table this DataSet builds. InitClass sets it at construction and
    ''' InitVars re-reads it from Tables by name. The M_CmmKomonsakiInfo property returns this field
    ''' directly, so it has to refer to the table object that MyBase.Tables actually holds.
    ''' </summary>
    Private tableM_CmmKomonsakiInfo As M_CmmKomonsakiInfoDataTable

    ''' <summary>
    ''' The schema is built inside a BeginInit/EndInit bracket. InitClass names the set, creates the
    ''' typed table and adds it to Tables while initialisation is pending, and EndInit then
    ''' completes it. A new instance therefore holds its table both through the typed property and
    ''' through Tables("M_CmmKomonsakiInfo").
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' BeginInit must come before InitClass and EndInit after it. Otherwise the table is added
        ' to a fully initialised set instead of within the pending initialisation.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field without any lookup, so it is only as current as the last InitClass
    ''' or InitVars call. If code replaces the table through the untyped Tables collection, this
    ''' property keeps returning the old object until InitVars runs again.
    ''' </summary>
    Public ReadOnly Property M_CmmKomonsakiInfo() As M_CmmKomonsakiInfoDataTable
        Get
            Return Me.tableM_CmmKomonsakiInfo
        End Get
    End Property

    ''' <summary>
    ''' DataSet.Clone copies structure (tables, columns, constraints) but no rows. The base clone is
    ''' created as the same runtime type, so the cast to CmmKomonsakiInfoData holds. The clone's
    ''' Tables collection holds its own table objects, so InitVars is run on the clone to re-point
    ''' its typed field at them.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomonsakiInfoData = CType(MyBase.Clone(), CmmKomonsakiInfoData)
        ' Without this call the clone's typed field would not be read from the clone's own Tables
        ' collection. M_CmmKomonsakiInfo on the clone could then return a table other than the one
        ' the clone actually contains.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks the table up by name and casts it to the typed table class. The name is the same
    ''' string the table constructor assigns to TableName. If no table has that name, the lookup
    ''' gives Nothing and the field becomes Nothing. If a table with that name is a plain DataTable,
    ''' the CType throws InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableM_CmmKomonsakiInfo = CType(MyBase.Tables("M_CmmKomonsakiInfo"), M_CmmKomonsakiInfoDataTable)
        ' Guard for a set whose Tables has no M_CmmKomonsakiInfo entry. Calling the table's
        ' InitVars on Nothing would throw NullReferenceException.
        If Me.tableM_CmmKomonsakiInfo IsNot Nothing Then
            ' Lets the table re-read its own column references after a clone, in step with the
            ' set's table field just assigned above.
            Me.tableM_CmmKomonsakiInfo.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Runs only from the constructor, between BeginInit and EndInit. It sets DataSetName, which is
    ''' also the root element name when the set is written as XML. It then creates the table and
    ''' adds it to Tables. Adding a second table with the same name to this collection would throw
    ''' DuplicateNameException.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "CmmKomonsakiInfoData"
        ' The table constructor already sets TableName to M_CmmKomonsakiInfo. That is the key
        ' InitVars later uses to find this table again.
        Me.tableM_CmmKomonsakiInfo = New M_CmmKomonsakiInfoDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomonsakiInfo)
    End Sub

    ''' <summary>
    ''' Signature shared by the three row events on the table. The event args carry the typed row
    ''' and the DataRowAction, so handlers need no cast from DataRow.
    ''' </summary>
    Public Delegate Sub M_CmmKomonsakiInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiInfoRowChangeEvent)

    Partial Public Class M_CmmKomonsakiInfoDataTable
        ''' <summary>
        ''' Table constructor. It sets TableName before the BeginInit/InitClass/EndInit sequence, so
        ''' the name is in place before the table is ever added to a DataSet.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' CmmKomonsakiInfoData.InitVars looks the table up by exactly this string. If the name
            ' here changes and that lookup does not, a cloned set ends up with its typed table
            ' field set to Nothing.
            Me.TableName = "M_CmmKomonsakiInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each ...Column property returns a DataColumn held in a field, with no lookup by name.
        ''' The row accessors below take ColumnName from these objects rather than repeating literal
        ''' strings, which keeps row access in step with the table's schema. The fields are read at
        ''' call time, so they reflect the table's most recent InitVars.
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

        Public ReadOnly Property KomonsakiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiID
            End Get
        End Property

        Public ReadOnly Property KomonsakiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiName
            End Get
        End Property

        Public ReadOnly Property HojinKojinKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHojinKojinKbn
            End Get
        End Property

        Public ReadOnly Property FukushaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFukushaKbn
            End Get
        End Property

        Public ReadOnly Property ShuseishinkokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShuseishinkokuKbn
            End Get
        End Property

        Public ReadOnly Property FukusuJigyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFukusuJigyoKbn
            End Get
        End Property

        Public ReadOnly Property ParentKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentKbn
            End Get
        End Property

        Public ReadOnly Property ParentNaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentNaibuID
            End Get
        End Property

        Public ReadOnly Property ZennenNaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZennenNaibuID
            End Get
        End Property

        Public ReadOnly Property GroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupID
            End Get
        End Property

        Public ReadOnly Property HyojiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyojiName
            End Get
        End Property

        Public ReadOnly Property KomonsakiNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiNameFurigana
            End Get
        End Property

        Public ReadOnly Property KensakukeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKensakukey
            End Get
        End Property

        Public ReadOnly Property FromJigyoNendoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromJigyoNendo
            End Get
        End Property

        Public ReadOnly Property ToJigyoNendoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToJigyoNendo
            End Get
        End Property

        Public ReadOnly Property YagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYago
            End Get
        End Property

        Public ReadOnly Property YagoFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYagoFurigana
            End Get
        End Property

        ''' <summary>
        ''' Column behind IsZipCodeNull and SetZipCodeNull on the row. Both reach the cell through
        ''' this column's ColumnName.
        ''' </summary>
        Public ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property

        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property

        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property

        Public ReadOnly Property AddressFurigana1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressFurigana1
            End Get
        End Property

        Public ReadOnly Property AddressFurigana2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressFurigana2
            End Get
        End Property

        ''' <summary>
        ''' Column behind IsTel1Null and SetTel1Null on the row. Tel2 and Fax have no such helpers
        ''' among the members shown.
        ''' </summary>
        Public ReadOnly Property Tel1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel1
            End Get
        End Property

        Public ReadOnly Property Tel2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel2
            End Get
        End Property

        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        Public ReadOnly Property DaihyoshaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaName
            End Get
        End Property

        Public ReadOnly Property DaihyoshaNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaNameFurigana
            End Get
        End Property

        ''' <summary>
        ''' Column behind IsDaihyoshaZipCodeNull and SetDaihyoshaZipCodeNull on the row.
        ''' </summary>
        Public ReadOnly Property DaihyoshaZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaZipCode
            End Get
        End Property

        Public ReadOnly Property DaihyoshaAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaAddress1
            End Get
        End Property

        Public ReadOnly Property DaihyoshaAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaAddress2
            End Get
        End Property

        Public ReadOnly Property DaihyoshaAddressFurigana1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaAddressFurigana1
            End Get
        End Property

        Public ReadOnly Property DaihyoshaAddressFurigana2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaAddressFurigana2
            End Get
        End Property

        ''' <summary>
        ''' Column behind IsDaihyoshaTelNull and SetDaihyoshaTelNull on the row. DaihyoshaKeitaiTel
        ''' below has no null helpers among the members shown.
        ''' </summary>
        Public ReadOnly Property DaihyoshaTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaTel
            End Get
        End Property

        Public ReadOnly Property DaihyoshaKeitaiTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaihyoshaKeitaiTel
            End Get
        End Property

        Public ReadOnly Property JigyoShumokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoShumoku
            End Get
        End Property

        Public ReadOnly Property HomePageAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePageAddress
            End Get
        End Property

        Public ReadOnly Property MailAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailAddress
            End Get
        End Property

        Public ReadOnly Property KanyoZeirishiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanyoZeirishi
            End Get
        End Property

        Public ReadOnly Property KanyoZeirishiTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanyoZeirishiTel
            End Get
        End Property

        ''' <summary>
        ''' TantoshaID and TantoshaName come in three numbered pairs, suffixes 1 to 3. Code that
        ''' walks them by suffix has to stop at 3.
        ''' </summary>
        Public ReadOnly Property TantoshaID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTantoshaID1
            End Get
        End Property

        Public ReadOnly Property TantoshaName1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTantoshaName1
            End Get
        End Property

        Public ReadOnly Property TantoshaID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTantoshaID2
            End Get
        End Property

        Public ReadOnly Property TantoshaName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTantoshaName2
            End Get
        End Property

        Public ReadOnly Property TantoshaID3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTantoshaID3
            End Get
        End Property

        Public ReadOnly Property TantoshaName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTantoshaName3
            End Get
        End Property

        Public ReadOnly Property KanyoStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanyoStartDate
            End Get
        End Property

        Public ReadOnly Property KanyoEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanyoEndDate
            End Get
        End Property

        Public ReadOnly Property SetsuritsuDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetsuritsuDate
            End Get
        End Property

        Public ReadOnly Property KisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisu
            End Get
        End Property

        Public ReadOnly Property FromKazeiKikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromKazeiKikan
            End Get
        End Property

        Public ReadOnly Property ToKazeiKikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToKazeiKikan
            End Get
        End Property

        Public ReadOnly Property ShimebiMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShimebiMonth
            End Get
        End Property

        Public ReadOnly Property ShimebiDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShimebiDay
            End Get
        End Property

        Public ReadOnly Property JigyoTsukisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoTsukisu
            End Get
        End Property

        Public ReadOnly Property ShihonkinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShihonkin
            End Get
        End Property

        Public ReadOnly Property ShihonTsumitatekinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShihonTsumitatekin
            End Get
        End Property

        Public ReadOnly Property HakkoKabusuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHakkoKabusu
            End Get
        End Property

        Public ReadOnly Property HakkozumiKabusuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHakkozumiKabusu
            End Get
        End Property

        Public ReadOnly Property TodofukenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofuken
            End Get
        End Property

        Public ReadOnly Property ShikuchosonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonName
            End Get
        End Property

        Public ReadOnly Property ShikuchosonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonCode
            End Get
        End Property

        Public ReadOnly Property TeishutsusakiZeimushoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeishutsusakiZeimushoCode
            End Get
        End Property

        Public ReadOnly Property TeishutsusakiZeimushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeishutsusakiZeimushoName
            End Get
        End Property

        Public ReadOnly Property SeiriCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeiriCode
            End Get
        End Property

        Public ReadOnly Property TodofukenZeiJimushoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofukenZeiJimushoCode
            End Get
        End Property

        Public ReadOnly Property TodofukenZeiJimushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofukenZeiJimushoName
            End Get
        End Property

        Public ReadOnly Property ShikuchosonYakubaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonYakubaCode
            End Get
        End Property

        Public ReadOnly Property ShikuchosonYakubaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonYakubaName
            End Get
        End Property

        Public ReadOnly Property AoiroShinkokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAoiroShinkokuKbn
            End Get
        End Property

        Public ReadOnly Property ChushoKigyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChushoKigyoKbn
            End Get
        End Property

        Public ReadOnly Property KazeiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiKbn
            End Get
        End Property

        Public ReadOnly Property ShohizeiShoriHohoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShohizeiShoriHoho
            End Get
        End Property

        Public ReadOnly Property ShirekojoAnbunKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShirekojoAnbunKbn
            End Get
        End Property

        Public ReadOnly Property ShohizeigakuHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShohizeigakuHasuShori
            End Get
        End Property

        Public ReadOnly Property JigyobunruiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyobunruiKbn
            End Get
        End Property

        ''' <summary>
        ''' JigyoKbn and JigyoName pairs run from 1 to 5 here. The sixth pair is declared further
        ''' down, after JunzuruWariai. A loop over these pairs by suffix has to include 6, whose
        ''' typed row accessors are JigyoKbn6 (Boolean) and JigyoName6 (String).
        ''' </summary>
        Public ReadOnly Property JigyoKbn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoKbn1
            End Get
        End Property

        Public ReadOnly Property JigyoName1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoName1
            End Get
        End Property

        Public ReadOnly Property JigyoKbn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoKbn2
            End Get
        End Property

        Public ReadOnly Property JigyoName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoName2
            End Get
        End Property

        Public ReadOnly Property JigyoKbn3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoKbn3
            End Get
        End Property

        Public ReadOnly Property JigyoName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoName3
            End Get
        End Property

        Public ReadOnly Property JigyoKbn4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoKbn4
            End Get
        End Property

        Public ReadOnly Property JigyoName4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoName4
            End Get
        End Property

        Public ReadOnly Property JigyoKbn5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoKbn5
            End Get
        End Property

        Public ReadOnly Property JigyoName5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoName5
            End Get
        End Property

        ''' <summary>
        ''' ItemName and ItemNaiyo come in six numbered pairs, suffixes 1 to 6, in name-then-content
        ''' order.
        ''' </summary>
        Public ReadOnly Property ItemName1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName1
            End Get
        End Property

        Public ReadOnly Property ItemNaiyo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNaiyo1
            End Get
        End Property

        Public ReadOnly Property ItemName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName2
            End Get
        End Property

        Public ReadOnly Property ItemNaiyo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNaiyo2
            End Get
        End Property

        Public ReadOnly Property ItemName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName3
            End Get
        End Property

        Public ReadOnly Property ItemNaiyo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNaiyo3
            End Get
        End Property

        Public ReadOnly Property ItemName4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName4
            End Get
        End Property

        Public ReadOnly Property ItemNaiyo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNaiyo4
            End Get
        End Property

        Public ReadOnly Property ItemName5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName5
            End Get
        End Property

        Public ReadOnly Property ItemNaiyo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNaiyo5
            End Get
        End Property

        Public ReadOnly Property ItemName6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName6
            End Get
        End Property

        Public ReadOnly Property ItemNaiyo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNaiyo6
            End Get
        End Property

        Public ReadOnly Property NewYearsDayAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewYearsDayAddress1
            End Get
        End Property

        Public ReadOnly Property NewYearsDayAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewYearsDayAddress2
            End Get
        End Property

        Public ReadOnly Property ShinkokushoShuruiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShinkokushoShuruiKbn
            End Get
        End Property

        Public ReadOnly Property AoiroSpecialKojoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAoiroSpecialKojoKbn
            End Get
        End Property

        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        Public ReadOnly Property SeibetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeibetsu
            End Get
        End Property

        Public ReadOnly Property SetainushiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetainushiName
            End Get
        End Property

        Public ReadOnly Property TsudukigaraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsudukigara
            End Get
        End Property

        Public ReadOnly Property KanyuGroupNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanyuGroupName
            End Get
        End Property

        Public ReadOnly Property ShinkokushoSofuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShinkokushoSofuKbn
            End Get
        End Property

        Public ReadOnly Property Zeirishiho30JoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiho30Jo
            End Get
        End Property

        Public ReadOnly Property Zeirishiho33Jo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiho33Jo2
            End Get
        End Property

        Public ReadOnly Property ShikibetsuNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikibetsuNumber
            End Get
        End Property

        ''' <summary>
        ''' From RiyoshaID down to LastUpdateTime, each column here has a typed get/set property on
        ''' M_CmmKomonsakiInfoRow below.
        ''' </summary>
        Public ReadOnly Property RiyoshaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRiyoshaID
            End Get
        End Property

        Public ReadOnly Property JunzuruWariaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJunzuruWariai
            End Get
        End Property

        ''' <summary>
        ''' Sixth JigyoKbn column, continuing the 1 to 5 series above. Its row property reads it
        ''' through NullReplace.NBool.
        ''' </summary>
        Public ReadOnly Property JigyoKbn6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoKbn6
            End Get
        End Property

        Public ReadOnly Property JigyoName6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoName6
            End Get
        End Property

        Public ReadOnly Property HojinNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHojinNumber
            End Get
        End Property

        Public ReadOnly Property NumberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberID
            End Get
        End Property

        ''' <summary>
        ''' Backs the Byte() RowVersion row property. That property throws StrongTypingException
        ''' when the stored value is DBNull, instead of passing the cell through NullReplace.
        ''' </summary>
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        ''' <summary>
        ''' Backs the Date LastUpdateTime row property, which uses the same
        ''' DBNull-to-StrongTypingException path as RowVersion.
        ''' </summary>
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) keeps this out of property grids and designer views. The value is the
        ''' same as Rows.Count.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer, so table(i) gives a typed row. Valid indexes are those of Rows, 0
        ''' through Count - 1. A negative index or one equal to Count throws. The CType fails with
        ''' InvalidCastException for any row in Rows that is not an M_CmmKomonsakiInfoRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiInfoRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiInfoRow)
            End Get
        End Property

        ''' <summary>
        ''' Uses the delegate declared on the data set, so a handler gets the row already typed
        ''' together with the DataRowAction for the change.
        ''' </summary>
        Public Event M_CmmKomonsakiInfoRowChanging As M_CmmKomonsakiInfoRowChangeEventHandler

        ''' <summary>
        ''' Same handler type as M_CmmKomonsakiInfoRowChanging. The args' Action tells handlers
        ''' which kind of change the row went through.
        ''' </summary>
        Public Event M_CmmKomonsakiInfoRowChanged As M_CmmKomonsakiInfoRowChangeEventHandler

        ''' <summary>
        ''' Same handler type as the other two row events. Its args carry the row and its
        ''' DataRowAction.
        ''' </summary>
        Public Event M_CmmKomonsakiInfoRowDeleting As M_CmmKomonsakiInfoRowChangeEventHandler

    End Class

    Partial Public Class M_CmmKomonsakiInfoRow
        ''' <summary>
        ''' The getter passes the raw cell to NullReplace.NStr instead of casting it. What a DBNull
        ''' cell reads as is therefore whatever NStr returns. The setter stores the string as given.
        ''' </summary>
        Public Property RiyoshaID() As String
            Get
                ' The cell is located by ColumnName taken from the table's column object, not by a
                ' literal string.
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.RiyoshaIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.RiyoshaIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal accessor that reads through NullReplace.NDec rather than CType. To tell a stored
        ''' DBNull apart from a real value, call the row's IsNull with JunzuruWariaiColumn, because
        ''' the getter always returns a Decimal.
        ''' </summary>
        Public Property JunzuruWariai() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_CmmKomonsakiInfo.JunzuruWariaiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_CmmKomonsakiInfo.JunzuruWariaiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor that reads through NullReplace.NBool. A DBNull cell does not surface as
        ''' DBNull to the caller here. Use IsNull(JigyoKbn6Column) when that difference matters.
        ''' </summary>
        Public Property JigyoKbn6() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn6Column.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn6Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for the sixth JigyoName column, read through NStr like RiyoshaID.
        ''' </summary>
        Public Property JigyoName6() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoName6Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName6Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor read through NStr. The setter assigns the string unchanged, so no
        ''' formatting is applied on the way in.
        ''' </summary>
        Public Property HojinNumber() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.HojinNumberColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.HojinNumberColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor read through NullReplace.NInt. On assignment the DataRow setter
        ''' converts the value to the column's DataType and rejects a value it cannot convert with
        ''' an exception.
        ''' </summary>
        Public Property NumberID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomonsakiInfo.NumberIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiInfo.NumberIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the NullReplace accessors, this one casts directly. A DBNull cell makes CType
        ''' throw InvalidCastException, which is rethrown as StrongTypingException with the original
        ''' as inner exception. Check row.IsNull(RowVersionColumn) before reading where the value
        ''' may not be set.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' CType on an array returns the same reference stored in the row, not a copy.
                    ' Changing its bytes alters the row's value without going through the row's
                    ' setter.
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    ' The message states that the RowVersion value in table M_CmmKomonsakiInfo is
                    ' DBNull. It is only reached through the cast failure above.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                ' Stores the array reference itself. Later changes to the caller's array are
                ' visible through this row.
                Me(Me.tableM_CmmKomonsakiInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor read through NStr, following the same pattern as RiyoshaID and
        ''' HojinNumber.
        ''' </summary>
        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same direct-cast pattern as RowVersion. Date is a value type, so a DBNull cell cannot be
        ''' unboxed into it. The resulting InvalidCastException is turned into
        ''' StrongTypingException.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' CType converts the boxed cell to Date. DBNull fails here and lands in the
                    ' Catch below.
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    ' The message states that the LastUpdateTime value in table M_CmmKomonsakiInfo
                    ' is DBNull.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' The Date is boxed into the cell. After this, the getter cannot fail on this row
                ' until SetNull-style code writes DBNull back.
                Me(Me.tableM_CmmKomonsakiInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' True only when the cell holds DBNull. An empty string is a value, so IsZipCodeNull
        ''' returns False for "".
        ''' </summary>
        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiInfo.ZipCodeColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull.Value, which is the object Convert.DBNull refers to. If the column has
        ''' AllowDBNull set to False, the row rejects this with NoNullAllowedException.
        ''' </summary>
        Public Sub SetZipCodeNull()
            Me(Me.tableM_CmmKomonsakiInfo.ZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' DBNull test for Tel1. It follows the same rule as IsZipCodeNull: an empty string does
        ''' not count as null.
        ''' </summary>
        Public Function IsTel1Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiInfo.Tel1Column.ColumnName)
        End Function

        ''' <summary>
        ''' Clears Tel1 to DBNull. A column that disallows nulls throws, as with SetZipCodeNull.
        ''' </summary>
        Public Sub SetTel1Null()
            Me(Me.tableM_CmmKomonsakiInfo.Tel1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' DBNull test for DaihyoshaZipCode, looked up by the column's ColumnName.
        ''' </summary>
        Public Function IsDaihyoshaZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiInfo.DaihyoshaZipCodeColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull into DaihyoshaZipCode. IsDaihyoshaZipCodeNull returns True afterwards.
        ''' </summary>
        Public Sub SetDaihyoshaZipCodeNull()
            Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' DBNull test for DaihyoshaTel. An empty string returns False.
        ''' </summary>
        Public Function IsDaihyoshaTelNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiInfo.DaihyoshaTelColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull into DaihyoshaTel. IsDaihyoshaTelNull returns True afterwards.
        ''' </summary>
        Public Sub SetDaihyoshaTelNull()
            Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaTelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiInfoRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Row the event refers to. It is set once in the constructor and only read through the Row
        ''' property.
        ''' </summary>
        Private eventRow As M_CmmKomonsakiInfoRow

        ''' <summary>
        ''' DataRowAction supplied with the event, such as Add, Change or Delete. It is set once in
        ''' the constructor.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both arguments as given. A Nothing row is kept as Nothing and returned as such by
        ''' Row.
        ''' </summary>
        Public Sub New(ByVal row As M_CmmKomonsakiInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the typed row passed to the constructor. Handlers of the three table events read
        ''' it without casting.
        ''' </summary>
        Public ReadOnly Property Row() As M_CmmKomonsakiInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction passed to the constructor. It is the only way a handler learns
        ''' which kind of change the event reports.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
