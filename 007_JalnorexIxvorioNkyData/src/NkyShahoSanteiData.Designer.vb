Option Strict Off
Option Explicit On

Partial Public Class NkyShahoSanteiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShahoSanteiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyShahoSanteiRow)
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnSanteiKaishiYm As Global.System.Data.DataColumn
        
        Private columnTekiyoKaishiYm As Global.System.Data.DataColumn
        
        Private columnShainCode As Global.System.Data.DataColumn
        
        Private columnShainName As Global.System.Data.DataColumn
        
        Private columnJigyoshoCode As Global.System.Data.DataColumn
        
        Private columnJigyoshoName As Global.System.Data.DataColumn
        
        Private columnBukaCode As Global.System.Data.DataColumn
        
        Private columnBukaName As Global.System.Data.DataColumn
        
        Private columnKenpoCode As Global.System.Data.DataColumn
        
        Private columnBirthday As Global.System.Data.DataColumn
        
        Private columnSanteiKbn As Global.System.Data.DataColumn
        
        Private columnShahoShubetsu As Global.System.Data.DataColumn
        
        Private columnHokenshaSanteiKbn As Global.System.Data.DataColumn
        
        Private columnKenpoToukyuKekka As Global.System.Data.DataColumn
        
        Private columnKounenToukyuKekka As Global.System.Data.DataColumn
        
        Private columnSaiSanteiTaishoKbn As Global.System.Data.DataColumn
        
        Private columnJyuzenKaiteiTsuki As Global.System.Data.DataColumn
        
        Private columnJyuzenKenpoHoushu As Global.System.Data.DataColumn
        
        Private columnJyuzenKounenHoushu As Global.System.Data.DataColumn
        
        Private columnJyuzenKenpoToukyu As Global.System.Data.DataColumn
        
        Private columnJyuzenKounenToukyu As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoTsuki1 As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoTsuki2 As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoTsuki3 As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoNissu1 As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoNissu1Kbn As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoNissu2 As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoNissu2Kbn As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoNissu3 As Global.System.Data.DataColumn
        
        Private columnShiharaiKisoNissu3Kbn As Global.System.Data.DataColumn
        
        Private columnKinsenShiharai1 As Global.System.Data.DataColumn
        
        Private columnKinsenShiharai1Kbn As Global.System.Data.DataColumn
        
        Private columnKinsenShiharai2 As Global.System.Data.DataColumn
        
        Private columnKinsenShiharai2Kbn As Global.System.Data.DataColumn
        
        Private columnKinsenShiharai3 As Global.System.Data.DataColumn
        
        Private columnKinsenShiharai3Kbn As Global.System.Data.DataColumn
        
        Private columnGenbutsuShiharai1 As Global.System.Data.DataColumn
        
        Private columnGenbutsuShiharai1Kbn As Global.System.Data.DataColumn
        
        Private columnGenbutsuShiharai2 As Global.System.Data.DataColumn
        
        Private columnGenbutsuShiharai2Kbn As Global.System.Data.DataColumn
        
        Private columnGenbutsuShiharai3 As Global.System.Data.DataColumn
        
        Private columnGenbutsuShiharai3Kbn As Global.System.Data.DataColumn
        
        Private columnShiharaiGakuKei1 As Global.System.Data.DataColumn
        
        Private columnShiharaiGakuKei2 As Global.System.Data.DataColumn
        
        Private columnShiharaiGakuKei3 As Global.System.Data.DataColumn
        
        Private columnShikyuGoukei As Global.System.Data.DataColumn
        
        Private columnShikyuHeikin As Global.System.Data.DataColumn
        
        Private columnShuseiHeikin As Global.System.Data.DataColumn
        
        Private columnKetteiKenpoHoushu As Global.System.Data.DataColumn
        
        Private columnKetteiKounenHoushu As Global.System.Data.DataColumn
        
        Private columnKetteiKenpoToukyu As Global.System.Data.DataColumn
        
        Private columnKetteiKounenToukyu As Global.System.Data.DataColumn
        
        Private columnKenpoToukyuSa As Global.System.Data.DataColumn
        
        Private columnKounenToukyuSa As Global.System.Data.DataColumn
        
        Private columnSokyuShiharai As Global.System.Data.DataColumn
        
        Private columnShokoukyuKbn As Global.System.Data.DataColumn
        
        Private columnShokoukyuSa As Global.System.Data.DataColumn
        
        Private columnShokoukyuYm As Global.System.Data.DataColumn
        
        Private columnRiyu As Global.System.Data.DataColumn
        
        Private columnKoteikyuHendouKbn As Global.System.Data.DataColumn
        
        Private columnKoteikyuHendouKbnChangeKbn As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        Private columnIntKenpoCode As Global.System.Data.DataColumn
        
        Private columnSanteiTaishogetsu As Global.System.Data.DataColumn
        
        Private columnSanteiKijitsu As Global.System.Data.DataColumn
        
        Private columnChohyo As Global.System.Data.DataColumn
        
        Private columnFuyoChohyo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GenbutsuShiharai1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GenbutsuShiharai1KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai1Kbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GenbutsuShiharai2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GenbutsuShiharai2KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai2Kbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GenbutsuShiharai3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GenbutsuShiharai3KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai3Kbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiharaiGakuKei1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiGakuKei1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiharaiGakuKei2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiGakuKei2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiharaiGakuKei3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiGakuKei3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShikyuGoukeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuGoukei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShikyuHeikinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuHeikin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShuseiHeikinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShuseiHeikin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KetteiKenpoHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKetteiKenpoHoushu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KetteiKounenHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKetteiKounenHoushu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KetteiKenpoToukyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKetteiKenpoToukyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KetteiKounenToukyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKetteiKounenToukyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KenpoToukyuSaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoToukyuSa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KounenToukyuSaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenToukyuSa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SokyuShiharaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSokyuShiharai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShokoukyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShokoukyuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShokoukyuSaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShokoukyuSa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShokoukyuYmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShokoukyuYm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RiyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRiyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoteikyuHendouKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoteikyuHendouKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoteikyuHendouKbnChangeKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoteikyuHendouKbnChangeKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IntKenpoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntKenpoCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiTaishogetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiTaishogetsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiKijitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiKijitsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChohyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChohyo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoChohyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoChohyo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyShahoSanteiRow
            Get
                Return CType(Me.Rows(index),T_NkyShahoSanteiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShahoSanteiRowChanging As T_NkyShahoSanteiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShahoSanteiRowChanged As T_NkyShahoSanteiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShahoSanteiRowDeleting As T_NkyShahoSanteiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShahoSanteiRowDeleted As T_NkyShahoSanteiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_NkyShahoSanteiRow(ByVal row As T_NkyShahoSanteiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_NkyShahoSanteiRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal SanteiKaishiYm As String, ByVal TekiyoKaishiYm As String, ByVal ShainCode As String, ByVal ShainName As String, ByVal JigyoshoCode As Integer, ByVal JigyoshoName As String, ByVal BukaCode As String, ByVal BukaName As String, ByVal KenpoCode As String, ByVal Birthday As Date, ByVal SanteiKbn As Integer, ByVal ShahoShubetsu As String, ByVal HokenshaSanteiKbn As String, ByVal KenpoToukyuKekka As String, ByVal KounenToukyuKekka As String, ByVal SaiSanteiTaishoKbn As String, ByVal JyuzenKaiteiTsuki As String, ByVal JyuzenKenpoHoushu As Decimal, ByVal JyuzenKounenHoushu As Decimal, ByVal JyuzenKenpoToukyu As Integer, ByVal JyuzenKounenToukyu As Integer, ByVal ShiharaiKisoTsuki1 As Integer, ByVal ShiharaiKisoTsuki2 As Integer, ByVal ShiharaiKisoTsuki3 As Integer, ByVal ShiharaiKisoNissu1 As Integer, ByVal ShiharaiKisoNissu1Kbn As Boolean, ByVal ShiharaiKisoNissu2 As Integer, ByVal ShiharaiKisoNissu2Kbn As Boolean, ByVal ShiharaiKisoNissu3 As Integer, ByVal ShiharaiKisoNissu3Kbn As Boolean, ByVal KinsenShiharai1 As Decimal, ByVal KinsenShiharai1Kbn As Boolean, ByVal KinsenShiharai2 As Decimal, ByVal KinsenShiharai2Kbn As Boolean, ByVal KinsenShiharai3 As Decimal, ByVal KinsenShiharai3Kbn As Boolean, ByVal GenbutsuShiharai1 As Decimal, ByVal GenbutsuShiharai1Kbn As Boolean, ByVal GenbutsuShiharai2 As Decimal, ByVal GenbutsuShiharai2Kbn As Boolean, ByVal GenbutsuShiharai3 As Decimal, ByVal GenbutsuShiharai3Kbn As Boolean, ByVal ShiharaiGakuKei1 As Decimal, ByVal ShiharaiGakuKei2 As Decimal, ByVal ShiharaiGakuKei3 As Decimal, ByVal ShikyuGoukei As Decimal, ByVal ShikyuHeikin As Decimal, ByVal ShuseiHeikin As Decimal, ByVal KetteiKenpoHoushu As Decimal, ByVal KetteiKounenHoushu As Decimal, ByVal KetteiKenpoToukyu As Integer, ByVal KetteiKounenToukyu As Integer, ByVal KenpoToukyuSa As Integer, ByVal KounenToukyuSa As Integer, ByVal SokyuShiharai As Decimal, ByVal ShokoukyuKbn As String, ByVal ShokoukyuSa As Decimal, ByVal ShokoukyuYm As String, ByVal Riyu As String, ByVal KoteikyuHendouKbn As String, ByVal KoteikyuHendouKbnChangeKbn As Boolean, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date, ByVal IntKenpoCode As Integer) As T_NkyShahoSanteiRow
            Dim rowT_NkyShahoSanteiRow As T_NkyShahoSanteiRow = CType(Me.NewRow,T_NkyShahoSanteiRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, SanteiKaishiYm, TekiyoKaishiYm, ShainCode, ShainName, JigyoshoCode, JigyoshoName, BukaCode, BukaName, KenpoCode, Birthday, SanteiKbn, ShahoShubetsu, HokenshaSanteiKbn, KenpoToukyuKekka, KounenToukyuKekka, SaiSanteiTaishoKbn, JyuzenKaiteiTsuki, JyuzenKenpoHoushu, JyuzenKounenHoushu, JyuzenKenpoToukyu, JyuzenKounenToukyu, ShiharaiKisoTsuki1, ShiharaiKisoTsuki2, ShiharaiKisoTsuki3, ShiharaiKisoNissu1, ShiharaiKisoNissu1Kbn, ShiharaiKisoNissu2, ShiharaiKisoNissu2Kbn, ShiharaiKisoNissu3, ShiharaiKisoNissu3Kbn, KinsenShiharai1, KinsenShiharai1Kbn, KinsenShiharai2, KinsenShiharai2Kbn, KinsenShiharai3, KinsenShiharai3Kbn, GenbutsuShiharai1, GenbutsuShiharai1Kbn, GenbutsuShiharai2, GenbutsuShiharai2Kbn, GenbutsuShiharai3, GenbutsuShiharai3Kbn, ShiharaiGakuKei1, ShiharaiGakuKei2, ShiharaiGakuKei3, ShikyuGoukei, ShikyuHeikin, ShuseiHeikin, KetteiKenpoHoushu, KetteiKounenHoushu, KetteiKenpoToukyu, KetteiKounenToukyu, KenpoToukyuSa, KounenToukyuSa, SokyuShiharai, ShokoukyuKbn, ShokoukyuSa, ShokoukyuYm, Riyu, KoteikyuHendouKbn, KoteikyuHendouKbnChangeKbn, RowVersion, LastUpdateUserID, LastUpdateTime, IntKenpoCode}
            rowT_NkyShahoSanteiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_NkyShahoSanteiRow)
            Return rowT_NkyShahoSanteiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDKanriIDSanteiKaishiYm(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal SanteiKaishiYm As String) As T_NkyShahoSanteiRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, SanteiKaishiYm}),T_NkyShahoSanteiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyShahoSanteiDataTable = CType(MyBase.Clone,T_NkyShahoSanteiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyShahoSanteiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnSanteiKaishiYm = MyBase.Columns("SanteiKaishiYm")
            Me.columnTekiyoKaishiYm = MyBase.Columns("TekiyoKaishiYm")
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnJigyoshoName = MyBase.Columns("JigyoshoName")
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnBukaName = MyBase.Columns("BukaName")
            Me.columnKenpoCode = MyBase.Columns("KenpoCode")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnSanteiKbn = MyBase.Columns("SanteiKbn")
            Me.columnShahoShubetsu = MyBase.Columns("ShahoShubetsu")
            Me.columnHokenshaSanteiKbn = MyBase.Columns("HokenshaSanteiKbn")
            Me.columnKenpoToukyuKekka = MyBase.Columns("KenpoToukyuKekka")
            Me.columnKounenToukyuKekka = MyBase.Columns("KounenToukyuKekka")
            Me.columnSaiSanteiTaishoKbn = MyBase.Columns("SaiSanteiTaishoKbn")
            Me.columnJyuzenKaiteiTsuki = MyBase.Columns("JyuzenKaiteiTsuki")
            Me.columnJyuzenKenpoHoushu = MyBase.Columns("JyuzenKenpoHoushu")
            Me.columnJyuzenKounenHoushu = MyBase.Columns("JyuzenKounenHoushu")
            Me.columnJyuzenKenpoToukyu = MyBase.Columns("JyuzenKenpoToukyu")
            Me.columnJyuzenKounenToukyu = MyBase.Columns("JyuzenKounenToukyu")
            Me.columnShiharaiKisoTsuki1 = MyBase.Columns("ShiharaiKisoTsuki1")
            Me.columnShiharaiKisoTsuki2 = MyBase.Columns("ShiharaiKisoTsuki2")
            Me.columnShiharaiKisoTsuki3 = MyBase.Columns("ShiharaiKisoTsuki3")
            Me.columnShiharaiKisoNissu1 = MyBase.Columns("ShiharaiKisoNissu1")
            Me.columnShiharaiKisoNissu1Kbn = MyBase.Columns("ShiharaiKisoNissu1Kbn")
            Me.columnShiharaiKisoNissu2 = MyBase.Columns("ShiharaiKisoNissu2")
            Me.columnShiharaiKisoNissu2Kbn = MyBase.Columns("ShiharaiKisoNissu2Kbn")
            Me.columnShiharaiKisoNissu3 = MyBase.Columns("ShiharaiKisoNissu3")
            Me.columnShiharaiKisoNissu3Kbn = MyBase.Columns("ShiharaiKisoNissu3Kbn")
            Me.columnKinsenShiharai1 = MyBase.Columns("KinsenShiharai1")
            Me.columnKinsenShiharai1Kbn = MyBase.Columns("KinsenShiharai1Kbn")
            Me.columnKinsenShiharai2 = MyBase.Columns("KinsenShiharai2")
            Me.columnKinsenShiharai2Kbn = MyBase.Columns("KinsenShiharai2Kbn")
            Me.columnKinsenShiharai3 = MyBase.Columns("KinsenShiharai3")
            Me.columnKinsenShiharai3Kbn = MyBase.Columns("KinsenShiharai3Kbn")
            Me.columnGenbutsuShiharai1 = MyBase.Columns("GenbutsuShiharai1")
            Me.columnGenbutsuShiharai1Kbn = MyBase.Columns("GenbutsuShiharai1Kbn")
            Me.columnGenbutsuShiharai2 = MyBase.Columns("GenbutsuShiharai2")
            Me.columnGenbutsuShiharai2Kbn = MyBase.Columns("GenbutsuShiharai2Kbn")
            Me.columnGenbutsuShiharai3 = MyBase.Columns("GenbutsuShiharai3")
            Me.columnGenbutsuShiharai3Kbn = MyBase.Columns("GenbutsuShiharai3Kbn")
            Me.columnShiharaiGakuKei1 = MyBase.Columns("ShiharaiGakuKei1")
            Me.columnShiharaiGakuKei2 = MyBase.Columns("ShiharaiGakuKei2")
            Me.columnShiharaiGakuKei3 = MyBase.Columns("ShiharaiGakuKei3")
            Me.columnShikyuGoukei = MyBase.Columns("ShikyuGoukei")
            Me.columnShikyuHeikin = MyBase.Columns("ShikyuHeikin")
            Me.columnShuseiHeikin = MyBase.Columns("ShuseiHeikin")
            Me.columnKetteiKenpoHoushu = MyBase.Columns("KetteiKenpoHoushu")
            Me.columnKetteiKounenHoushu = MyBase.Columns("KetteiKounenHoushu")
            Me.columnKetteiKenpoToukyu = MyBase.Columns("KetteiKenpoToukyu")
            Me.columnKetteiKounenToukyu = MyBase.Columns("KetteiKounenToukyu")
            Me.columnKenpoToukyuSa = MyBase.Columns("KenpoToukyuSa")
            Me.columnKounenToukyuSa = MyBase.Columns("KounenToukyuSa")
            Me.columnSokyuShiharai = MyBase.Columns("SokyuShiharai")
            Me.columnShokoukyuKbn = MyBase.Columns("ShokoukyuKbn")
            Me.columnShokoukyuSa = MyBase.Columns("ShokoukyuSa")
            Me.columnShokoukyuYm = MyBase.Columns("ShokoukyuYm")
            Me.columnRiyu = MyBase.Columns("Riyu")
            Me.columnKoteikyuHendouKbn = MyBase.Columns("KoteikyuHendouKbn")
            Me.columnKoteikyuHendouKbnChangeKbn = MyBase.Columns("KoteikyuHendouKbnChangeKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnIntKenpoCode = MyBase.Columns("IntKenpoCode")
            Me.columnSanteiTaishogetsu = MyBase.Columns("SanteiTaishogetsu")
            Me.columnSanteiKijitsu = MyBase.Columns("SanteiKijitsu")
            Me.columnChohyo = MyBase.Columns("Chohyo")
            Me.columnFuyoChohyo = MyBase.Columns("FuyoChohyo")
        End Sub
        
    End Class
    
End Class
