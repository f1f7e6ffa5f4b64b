Option Strict Off
Option Explicit On

Imports System

Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYUYO2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Friend ReadOnly Property TEATEKEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKEI
            End Get
        End Property
        
        Friend ReadOnly Property KOJOKEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKEI
            End Get
        End Property
        
        Friend ReadOnly Property HASUKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHASUKIN
            End Get
        End Property
        
        Friend ReadOnly Property KEKKINTAN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEKKINTAN2
            End Get
        End Property
        
        Friend ReadOnly Property FUSYUROTAN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUSYUROTAN2
            End Get
        End Property
        
        Friend ReadOnly Property HFTIMEOUT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHFTIMEOUT2
            End Get
        End Property
        
        Friend ReadOnly Property HSTIMEOUT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSTIMEOUT2
            End Get
        End Property
        
        Friend ReadOnly Property KFTIMEOUT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFTIMEOUT2
            End Get
        End Property
        
        Friend ReadOnly Property KSTIMEOUT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKSTIMEOUT2
            End Get
        End Property
        
        Friend ReadOnly Property TUKINKU4_TEIKIGAKU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU4_TEIKIGAKU1
            End Get
        End Property
        
        Friend ReadOnly Property TUKINKU4_TEIKIGAKU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU4_TEIKIGAKU2
            End Get
        End Property
        
        Friend ReadOnly Property TUKINKU4_TEIKIGAKU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU4_TEIKIGAKU3
            End Get
        End Property
        
        Friend ReadOnly Property TUKINKU4_TUKINHI1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU4_TUKINHI1
            End Get
        End Property
        
        Friend ReadOnly Property TUKINKU4_TUKINHI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU4_TUKINHI2
            End Get
        End Property
        
        Friend ReadOnly Property TUKINKU4_TUKINHI3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU4_TUKINHI3
            End Get
        End Property
        
        Friend ReadOnly Property SYUKKINTOKIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYUKKINTOKI
            End Get
        End Property
        
        Friend ReadOnly Property KOYOTAISYOGAKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOTAISYOGAKU
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_F
            End Get
        End Property
        
        Friend ReadOnly Property HIKAZEI_TEIKIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHIKAZEI_TEIKI
            End Get
        End Property
        
        Friend ReadOnly Property KAIGOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKAIGO
            End Get
        End Property
        
        Friend ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        
        Friend ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        
        Friend ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ESKYUYO2Row
            Get
                Return CType(Me.Rows(index),ESKYUYO2Row)
            End Get
        End Property
        
        Public Event ESKYUYO2RowChanged As ESKYUYO2RowChangeEventHandler
        
        Public Event ESKYUYO2RowChanging As ESKYUYO2RowChangeEventHandler
        
        Public Event ESKYUYO2RowDeleted As ESKYUYO2RowChangeEventHandler
        
        Public Event ESKYUYO2RowDeleting As ESKYUYO2RowChangeEventHandler
        
        Public Overloads Sub AddESKYUYO2Row(ByVal row As ESKYUYO2Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddESKYUYO2Row( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal Tsuki As Integer,  _
                    ByVal Kai As Integer,  _
                    ByVal SCODE As String,  _
                    ByVal SNO As String,  _
                    ByVal SIKYU As String,  _
                    ByVal KIHONKYU As String,  _
                    ByVal YUKYU As String,  _
                    ByVal YUKYUSYOU As String,  _
                    ByVal YUKYU_KOSIN_F As String,  _
                    ByVal KOYOKU As String,  _
                    ByVal TUKINKU As String,  _
                    ByVal TEIKI_BETUKIN As String,  _
                    ByVal ZANGYOTE As String,  _
                    ByVal FUSYURO As String,  _
                    ByVal SOSIKYU As String,  _
                    ByVal KAZEISOGAK As String,  _
                    ByVal YUKYUZAN As String,  _
                    ByVal KENHO As String,  _
                    ByVal KOUSEI As String,  _
                    ByVal KOUNEN As String,  _
                    ByVal KOYOH As String,  _
                    ByVal DAMY3 As String,  _
                    ByVal SYOTOKUZEI As String,  _
                    ByVal ZYUMINZEI As String,  _
                    ByVal TEIKI_KIN As String,  _
                    ByVal KOZYOKEI As String,  _
                    ByVal TYOSEIGAKU As String,  _
                    ByVal SASIHIKI As String,  _
                    ByVal SYUKKIN As String,  _
                    ByVal KEKKINHI As String,  _
                    ByVal FUSYUROTIME As String,  _
                    ByVal ZEIKU As String,  _
                    ByVal OTURAN As String,  _
                    ByVal HFZANGYO As String,  _
                    ByVal HSZANGYO As String,  _
                    ByVal KFZANGYO As String,  _
                    ByVal KSZANGYO As String,  _
                    ByVal FUYOSYASU As String,  _
                    ByVal RODODAY As String,  _
                    ByVal KYURYOKU As String,  _
                    ByVal HIKAZEIKEI As String,  _
                    ByVal SOCHINGIN As String,  _
                    ByVal DAMY2 As String,  _
                    ByVal HFZANMONEY As String,  _
                    ByVal HSZANMONEY As String,  _
                    ByVal KFZANMONEY As String,  _
                    ByVal KSZANMONEY As String,  _
                    ByVal IRAIBUNKC As String,  _
                    ByVal FURIKOMIBUNKC As String,  _
                    ByVal OTOFU As String,  _
                    ByVal TH As String,  _
                    ByVal HASUMOTOKIN As String,  _
                    ByVal TEATEKIN1 As String,  _
                    ByVal TEATEKIN2 As String,  _
                    ByVal TEATEKIN3 As String,  _
                    ByVal TEATEKIN4 As String,  _
                    ByVal TEATEKIN5 As String,  _
                    ByVal TEATEKIN6 As String,  _
                    ByVal TEATEKIN7 As String,  _
                    ByVal TEATEKIN8 As String,  _
                    ByVal TEATEKIN9 As String,  _
                    ByVal TEATEKIN10 As String,  _
                    ByVal TEATEKIN11 As String,  _
                    ByVal TEATEKIN12 As String,  _
                    ByVal TEATEKIN13 As String,  _
                    ByVal TEATEKIN14 As String,  _
                    ByVal TEATEKIN15 As String,  _
                    ByVal TEATEKIN16 As String,  _
                    ByVal TEATEKIN17 As String,  _
                    ByVal TEATEKIN18 As String,  _
                    ByVal TEATEKIN19 As String,  _
                    ByVal TEATEKIN20 As String,  _
                    ByVal KOJOKIN1 As String,  _
                    ByVal KOJOKIN2 As String,  _
                    ByVal KOJOKIN3 As String,  _
                    ByVal KOJOKIN4 As String,  _
                    ByVal KOJOKIN5 As String,  _
                    ByVal KOJOKIN6 As String,  _
                    ByVal KOJOKIN7 As String,  _
                    ByVal KOJOKIN8 As String,  _
                    ByVal KOJOKIN9 As String,  _
                    ByVal KOJOKIN10 As String,  _
                    ByVal KOJOKIN11 As String,  _
                    ByVal KOJOKIN12 As String,  _
                    ByVal KOJOKIN13 As String,  _
                    ByVal KOJOKIN14 As String,  _
                    ByVal KOJOKIN15 As String,  _
                    ByVal KOJOKIN16 As String,  _
                    ByVal KOJOKIN17 As String,  _
                    ByVal KOJOKIN18 As String,  _
                    ByVal KOJOKIN19 As String,  _
                    ByVal KOJOKIN20 As String,  _
                    ByVal TEATESURYO1 As String,  _
                    ByVal TEATESURYO2 As String,  _
                    ByVal TEATESURYO3 As String,  _
                    ByVal TEATESURYO4 As String,  _
                    ByVal TEATESURYO5 As String,  _
                    ByVal TEATESURYO6 As String,  _
                    ByVal TEATESURYO7 As String,  _
                    ByVal TEATESURYO8 As String,  _
                    ByVal TEATESURYO9 As String,  _
                    ByVal TEATESURYO10 As String,  _
                    ByVal TEATESURYO11 As String,  _
                    ByVal TEATESURYO12 As String,  _
                    ByVal TEATESURYO13 As String,  _
                    ByVal TEATESURYO14 As String,  _
                    ByVal TEATESURYO15 As String,  _
                    ByVal TEATESURYO16 As String,  _
                    ByVal TEATESURYO17 As String,  _
                    ByVal TEATESURYO18 As String,  _
                    ByVal TEATESURYO19 As String,  _
                    ByVal TEATESURYO20 As String,  _
                    ByVal KOJOSURYO1 As String,  _
                    ByVal KOJOSURYO2 As String,  _
                    ByVal KOJOSURYO3 As String,  _
                    ByVal KOJOSURYO4 As String,  _
                    ByVal KOJOSURYO5 As String,  _
                    ByVal KOJOSURYO6 As String,  _
                    ByVal KOJOSURYO7 As String,  _
                    ByVal KOJOSURYO8 As String,  _
                    ByVal KOJOSURYO9 As String,  _
                    ByVal KOJOSURYO10 As String,  _
                    ByVal KOJOSURYO11 As String,  _
                    ByVal KOJOSURYO12 As String,  _
                    ByVal KOJOSURYO13 As String,  _
                    ByVal KOJOSURYO14 As String,  _
                    ByVal KOJOSURYO15 As String,  _
                    ByVal KOJOSURYO16 As String,  _
                    ByVal KOJOSURYO17 As String,  _
                    ByVal KOJOSURYO18 As String,  _
                    ByVal KOJOSURYO19 As String,  _
                    ByVal KOJOSURYO20 As String,  _
                    ByVal TEATEKEI As String,  _
                    ByVal KOJOKEI As String,  _
                    ByVal HASUKIN As String,  _
                    ByVal KEKKINTAN2 As String,  _
                    ByVal FUSYUROTAN2 As String,  _
                    ByVal HFTIMEOUT2 As String,  _
                    ByVal HSTIMEOUT2 As String,  _
                    ByVal KFTIMEOUT2 As String,  _
                    ByVal KSTIMEOUT2 As String,  _
                    ByVal TUKINKU4_TEIKIGAKU1 As String,  _
                    ByVal TUKINKU4_TEIKIGAKU2 As String,  _
                    ByVal TUKINKU4_TEIKIGAKU3 As String,  _
                    ByVal TUKINKU4_TUKINHI1 As String,  _
                    ByVal TUKINKU4_TUKINHI2 As String,  _
                    ByVal TUKINKU4_TUKINHI3 As String,  _
                    ByVal SYUKKINTOKI As String,  _
                    ByVal KOYOTAISYOGAKU As String,  _
                    ByVal YUKYU_F As String,  _
                    ByVal HIKAZEI_TEIKI As String,  _
                    ByVal KAIGO As String,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As ESKYUYO2Row
            Dim rowESKYUYO2Row As ESKYUYO2Row = CType(Me.NewRow,ESKYUYO2Row)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, Tsuki, Kai, SCODE, SNO, SIKYU, KIHONKYU, YUKYU, YUKYUSYOU, YUKYU_KOSIN_F, KOYOKU, TUKINKU, TEIKI_BETUKIN, ZANGYOTE, FUSYURO, SOSIKYU, KAZEISOGAK, YUKYUZAN, KENHO, KOUSEI, KOUNEN, KOYOH, DAMY3, SYOTOKUZEI, ZYUMINZEI, TEIKI_KIN, KOZYOKEI, TYOSEIGAKU, SASIHIKI, SYUKKIN, KEKKINHI, FUSYUROTIME, ZEIKU, OTURAN, HFZANGYO, HSZANGYO, KFZANGYO, KSZANGYO, FUYOSYASU, RODODAY, KYURYOKU, HIKAZEIKEI, SOCHINGIN, DAMY2, HFZANMONEY, HSZANMONEY, KFZANMONEY, KSZANMONEY, IRAIBUNKC, FURIKOMIBUNKC, OTOFU, TH, HASUMOTOKIN, TEATEKIN1, TEATEKIN2, TEATEKIN3, TEATEKIN4, TEATEKIN5, TEATEKIN6, TEATEKIN7, TEATEKIN8, TEATEKIN9, TEATEKIN10, TEATEKIN11, TEATEKIN12, TEATEKIN13, TEATEKIN14, TEATEKIN15, TEATEKIN16, TEATEKIN17, TEATEKIN18, TEATEKIN19, TEATEKIN20, KOJOKIN1, KOJOKIN2, KOJOKIN3, KOJOKIN4, KOJOKIN5, KOJOKIN6, KOJOKIN7, KOJOKIN8, KOJOKIN9, KOJOKIN10, KOJOKIN11, KOJOKIN12, KOJOKIN13, KOJOKIN14, KOJOKIN15, KOJOKIN16, KOJOKIN17, KOJOKIN18, KOJOKIN19, KOJOKIN20, TEATESURYO1, TEATESURYO2, TEATESURYO3, TEATESURYO4, TEATESURYO5, TEATESURYO6, TEATESURYO7, TEATESURYO8, TEATESURYO9, TEATESURYO10, TEATESURYO11, TEATESURYO12, TEATESURYO13, TEATESURYO14, TEATESURYO15, TEATESURYO16, TEATESURYO17, TEATESURYO18, TEATESURYO19, TEATESURYO20, KOJOSURYO1, KOJOSURYO2, KOJOSURYO3, KOJOSURYO4, KOJOSURYO5, KOJOSURYO6, KOJOSURYO7, KOJOSURYO8, KOJOSURYO9, KOJOSURYO10, KOJOSURYO11, KOJOSURYO12, KOJOSURYO13, KOJOSURYO14, KOJOSURYO15, KOJOSURYO16, KOJOSURYO17, KOJOSURYO18, KOJOSURYO19, KOJOSURYO20, TEATEKEI, KOJOKEI, HASUKIN, KEKKINTAN2, FUSYUROTAN2, HFTIMEOUT2, HSTIMEOUT2, KFTIMEOUT2, KSTIMEOUT2, TUKINKU4_TEIKIGAKU1, TUKINKU4_TEIKIGAKU2, TUKINKU4_TEIKIGAKU3, TUKINKU4_TUKINHI1, TUKINKU4_TUKINHI2, TUKINKU4_TUKINHI3, SYUKKINTOKI, KOYOTAISYOGAKU, YUKYU_F, HIKAZEI_TEIKI, KAIGO, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowESKYUYO2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowESKYUYO2Row)
            Return rowESKYUYO2Row
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESKYUYO2DataTable = CType(MyBase.Clone,ESKYUYO2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESKYUYO2DataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnSCODE = MyBase.Columns("SCODE")
            Me.columnSNO = MyBase.Columns("SNO")
            Me.columnSIKYU = MyBase.Columns("SIKYU")
            Me.columnKIHONKYU = MyBase.Columns("KIHONKYU")
            Me.columnYUKYU = MyBase.Columns("YUKYU")
            Me.columnYUKYUSYOU = MyBase.Columns("YUKYUSYOU")
            Me.columnYUKYU_KOSIN_F = MyBase.Columns("YUKYU_KOSIN_F")
            Me.columnKOYOKU = MyBase.Columns("KOYOKU")
            Me.columnTUKINKU = MyBase.Columns("TUKINKU")
            Me.columnTEIKI_BETUKIN = MyBase.Columns("TEIKI_BETUKIN")
            Me.columnZANGYOTE = MyBase.Columns("ZANGYOTE")
            Me.columnFUSYURO = MyBase.Columns("FUSYURO")
            Me.columnSOSIKYU = MyBase.Columns("SOSIKYU")
            Me.columnKAZEISOGAK = MyBase.Columns("KAZEISOGAK")
            Me.columnYUKYUZAN = MyBase.Columns("YUKYUZAN")
            Me.columnKENHO = MyBase.Columns("KENHO")
            Me.columnKOUSEI = MyBase.Columns("KOUSEI")
            Me.columnKOUNEN = MyBase.Columns("KOUNEN")
            Me.columnKOYOH = MyBase.Columns("KOYOH")
            Me.columnDAMY3 = MyBase.Columns("DAMY3")
            Me.columnSYOTOKUZEI = MyBase.Columns("SYOTOKUZEI")
            Me.columnZYUMINZEI = MyBase.Columns("ZYUMINZEI")
            Me.columnTEIKI_KIN = MyBase.Columns("TEIKI_KIN")
            Me.columnKOZYOKEI = MyBase.Columns("KOZYOKEI")
            Me.columnTYOSEIGAKU = MyBase.Columns("TYOSEIGAKU")
            Me.columnSASIHIKI = MyBase.Columns("SASIHIKI")
            Me.columnSYUKKIN = MyBase.Columns("SYUKKIN")
            Me.columnKEKKINHI = MyBase.Columns("KEKKINHI")
            Me.columnFUSYUROTIME = MyBase.Columns("FUSYUROTIME")
            Me.columnZEIKU = MyBase.Columns("ZEIKU")
            Me.columnOTURAN = MyBase.Columns("OTURAN")
            Me.columnHFZANGYO = MyBase.Columns("HFZANGYO")
            Me.columnHSZANGYO = MyBase.Columns("HSZANGYO")
            Me.columnKFZANGYO = MyBase.Columns("KFZANGYO")
            Me.columnKSZANGYO = MyBase.Columns("KSZANGYO")
            Me.columnFUYOSYASU = MyBase.Columns("FUYOSYASU")
            Me.columnRODODAY = MyBase.Columns("RODODAY")
            Me.columnKYURYOKU = MyBase.Columns("KYURYOKU")
            Me.columnHIKAZEIKEI = MyBase.Columns("HIKAZEIKEI")
            Me.columnSOCHINGIN = MyBase.Columns("SOCHINGIN")
            Me.columnDAMY2 = MyBase.Columns("DAMY2")
            Me.columnHFZANMONEY = MyBase.Columns("HFZANMONEY")
            Me.columnHSZANMONEY = MyBase.Columns("HSZANMONEY")
            Me.columnKFZANMONEY = MyBase.Columns("KFZANMONEY")
            Me.columnKSZANMONEY = MyBase.Columns("KSZANMONEY")
            Me.columnIRAIBUNKC = MyBase.Columns("IRAIBUNKC")
            Me.columnFURIKOMIBUNKC = MyBase.Columns("FURIKOMIBUNKC")
            Me.columnOTOFU = MyBase.Columns("OTOFU")
            Me.columnTH = MyBase.Columns("TH")
            Me.columnHASUMOTOKIN = MyBase.Columns("HASUMOTOKIN")
            Me.columnTEATEKIN1 = MyBase.Columns("TEATEKIN1")
            Me.columnTEATEKIN2 = MyBase.Columns("TEATEKIN2")
            Me.columnTEATEKIN3 = MyBase.Columns("TEATEKIN3")
            Me.columnTEATEKIN4 = MyBase.Columns("TEATEKIN4")
            Me.columnTEATEKIN5 = MyBase.Columns("TEATEKIN5")
            Me.columnTEATEKIN6 = MyBase.Columns("TEATEKIN6")
            Me.columnTEATEKIN7 = MyBase.Columns("TEATEKIN7")
            Me.columnTEATEKIN8 = MyBase.Columns("TEATEKIN8")
            Me.columnTEATEKIN9 = MyBase.Columns("TEATEKIN9")
            Me.columnTEATEKIN10 = MyBase.Columns("TEATEKIN10")
            Me.columnTEATEKIN11 = MyBase.Columns("TEATEKIN11")
            Me.columnTEATEKIN12 = MyBase.Columns("TEATEKIN12")
            Me.columnTEATEKIN13 = MyBase.Columns("TEATEKIN13")
            Me.columnTEATEKIN14 = MyBase.Columns("TEATEKIN14")
            Me.columnTEATEKIN15 = MyBase.Columns("TEATEKIN15")
            Me.columnTEATEKIN16 = MyBase.Columns("TEATEKIN16")
            Me.columnTEATEKIN17 = MyBase.Columns("TEATEKIN17")
            Me.columnTEATEKIN18 = MyBase.Columns("TEATEKIN18")
            Me.columnTEATEKIN19 = MyBase.Columns("TEATEKIN19")
            Me.columnTEATEKIN20 = MyBase.Columns("TEATEKIN20")
            Me.columnKOJOKIN1 = MyBase.Columns("KOJOKIN1")
            Me.columnKOJOKIN2 = MyBase.Columns("KOJOKIN2")
            Me.columnKOJOKIN3 = MyBase.Columns("KOJOKIN3")
            Me.columnKOJOKIN4 = MyBase.Columns("KOJOKIN4")
            Me.columnKOJOKIN5 = MyBase.Columns("KOJOKIN5")
            Me.columnKOJOKIN6 = MyBase.Columns("KOJOKIN6")
            Me.columnKOJOKIN7 = MyBase.Columns("KOJOKIN7")
            Me.columnKOJOKIN8 = MyBase.Columns("KOJOKIN8")
            Me.columnKOJOKIN9 = MyBase.Columns("KOJOKIN9")
            Me.columnKOJOKIN10 = MyBase.Columns("KOJOKIN10")
            Me.columnKOJOKIN11 = MyBase.Columns("KOJOKIN11")
            Me.columnKOJOKIN12 = MyBase.Columns("KOJOKIN12")
            Me.columnKOJOKIN13 = MyBase.Columns("KOJOKIN13")
            Me.columnKOJOKIN14 = MyBase.Columns("KOJOKIN14")
            Me.columnKOJOKIN15 = MyBase.Columns("KOJOKIN15")
            Me.columnKOJOKIN16 = MyBase.Columns("KOJOKIN16")
            Me.columnKOJOKIN17 = MyBase.Columns("KOJOKIN17")
            Me.columnKOJOKIN18 = MyBase.Columns("KOJOKIN18")
            Me.columnKOJOKIN19 = MyBase.Columns("KOJOKIN19")
            Me.columnKOJOKIN20 = MyBase.Columns("KOJOKIN20")
            Me.columnTEATESURYO1 = MyBase.Columns("TEATESURYO1")
            Me.columnTEATESURYO2 = MyBase.Columns("TEATESURYO2")
            Me.columnTEATESURYO3 = MyBase.Columns("TEATESURYO3")
            Me.columnTEATESURYO4 = MyBase.Columns("TEATESURYO4")
            Me.columnTEATESURYO5 = MyBase.Columns("TEATESURYO5")
            Me.columnTEATESURYO6 = MyBase.Columns("TEATESURYO6")
            Me.columnTEATESURYO7 = MyBase.Columns("TEATESURYO7")
            Me.columnTEATESURYO8 = MyBase.Columns("TEATESURYO8")
            Me.columnTEATESURYO9 = MyBase.Columns("TEATESURYO9")
            Me.columnTEATESURYO10 = MyBase.Columns("TEATESURYO10")
            Me.columnTEATESURYO11 = MyBase.Columns("TEATESURYO11")
            Me.columnTEATESURYO12 = MyBase.Columns("TEATESURYO12")
            Me.columnTEATESURYO13 = MyBase.Columns("TEATESURYO13")
            Me.columnTEATESURYO14 = MyBase.Columns("TEATESURYO14")
            Me.columnTEATESURYO15 = MyBase.Columns("TEATESURYO15")
            Me.columnTEATESURYO16 = MyBase.Columns("TEATESURYO16")
            Me.columnTEATESURYO17 = MyBase.Columns("TEATESURYO17")
            Me.columnTEATESURYO18 = MyBase.Columns("TEATESURYO18")
            Me.columnTEATESURYO19 = MyBase.Columns("TEATESURYO19")
            Me.columnTEATESURYO20 = MyBase.Columns("TEATESURYO20")
            Me.columnKOJOSURYO1 = MyBase.Columns("KOJOSURYO1")
            Me.columnKOJOSURYO2 = MyBase.Columns("KOJOSURYO2")
            Me.columnKOJOSURYO3 = MyBase.Columns("KOJOSURYO3")
            Me.columnKOJOSURYO4 = MyBase.Columns("KOJOSURYO4")
            Me.columnKOJOSURYO5 = MyBase.Columns("KOJOSURYO5")
            Me.columnKOJOSURYO6 = MyBase.Columns("KOJOSURYO6")
            Me.columnKOJOSURYO7 = MyBase.Columns("KOJOSURYO7")
            Me.columnKOJOSURYO8 = MyBase.Columns("KOJOSURYO8")
            Me.columnKOJOSURYO9 = MyBase.Columns("KOJOSURYO9")
            Me.columnKOJOSURYO10 = MyBase.Columns("KOJOSURYO10")
            Me.columnKOJOSURYO11 = MyBase.Columns("KOJOSURYO11")
            Me.columnKOJOSURYO12 = MyBase.Columns("KOJOSURYO12")
            Me.columnKOJOSURYO13 = MyBase.Columns("KOJOSURYO13")
            Me.columnKOJOSURYO14 = MyBase.Columns("KOJOSURYO14")
            Me.columnKOJOSURYO15 = MyBase.Columns("KOJOSURYO15")
            Me.columnKOJOSURYO16 = MyBase.Columns("KOJOSURYO16")
            Me.columnKOJOSURYO17 = MyBase.Columns("KOJOSURYO17")
            Me.columnKOJOSURYO18 = MyBase.Columns("KOJOSURYO18")
            Me.columnKOJOSURYO19 = MyBase.Columns("KOJOSURYO19")
            Me.columnKOJOSURYO20 = MyBase.Columns("KOJOSURYO20")
            Me.columnTEATEKEI = MyBase.Columns("TEATEKEI")
            Me.columnKOJOKEI = MyBase.Columns("KOJOKEI")
            Me.columnHASUKIN = MyBase.Columns("HASUKIN")
            Me.columnKEKKINTAN2 = MyBase.Columns("KEKKINTAN2")
            Me.columnFUSYUROTAN2 = MyBase.Columns("FUSYUROTAN2")
            Me.columnHFTIMEOUT2 = MyBase.Columns("HFTIMEOUT2")
            Me.columnHSTIMEOUT2 = MyBase.Columns("HSTIMEOUT2")
            Me.columnKFTIMEOUT2 = MyBase.Columns("KFTIMEOUT2")
            Me.columnKSTIMEOUT2 = MyBase.Columns("KSTIMEOUT2")
            Me.columnTUKINKU4_TEIKIGAKU1 = MyBase.Columns("TUKINKU4_TEIKIGAKU1")
            Me.columnTUKINKU4_TEIKIGAKU2 = MyBase.Columns("TUKINKU4_TEIKIGAKU2")
            Me.columnTUKINKU4_TEIKIGAKU3 = MyBase.Columns("TUKINKU4_TEIKIGAKU3")
            Me.columnTUKINKU4_TUKINHI1 = MyBase.Columns("TUKINKU4_TUKINHI1")
            Me.columnTUKINKU4_TUKINHI2 = MyBase.Columns("TUKINKU4_TUKINHI2")
            Me.columnTUKINKU4_TUKINHI3 = MyBase.Columns("TUKINKU4_TUKINHI3")
            Me.columnSYUKKINTOKI = MyBase.Columns("SYUKKINTOKI")
            Me.columnKOYOTAISYOGAKU = MyBase.Columns("KOYOTAISYOGAKU")
            Me.columnYUKYU_F = MyBase.Columns("YUKYU_F")
            Me.columnHIKAZEI_TEIKI = MyBase.Columns("HIKAZEI_TEIKI")
            Me.columnKAIGO = MyBase.Columns("KAIGO")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
    End Class
    
End Class
