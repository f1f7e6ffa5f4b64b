Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYMAST2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnSCODE As Global.System.Data.DataColumn
        
        Private columnSNO As Global.System.Data.DataColumn
        
        Private columnKYUYOKU As Global.System.Data.DataColumn
        
        Private columnZEIKU As Global.System.Data.DataColumn
        
        Private columnHAIGU As Global.System.Data.DataColumn
        
        Private columnDAMY1 As Global.System.Data.DataColumn
        
        Private columnTOKUFU As Global.System.Data.DataColumn
        
        Private columnROZIN As Global.System.Data.DataColumn
        
        Private columnRDOKYO As Global.System.Data.DataColumn
        
        Private columnSYOGAI As Global.System.Data.DataColumn
        
        Private columnSDOKYO As Global.System.Data.DataColumn
        
        Private columnTOKUSYO As Global.System.Data.DataColumn
        
        Private columnTDOKYO As Global.System.Data.DataColumn
        
        Private columnHSYOGAI As Global.System.Data.DataColumn
        
        Private columnHTOKUSYO As Global.System.Data.DataColumn
        
        Private columnHRONEN As Global.System.Data.DataColumn
        
        Private columnHKAFU As Global.System.Data.DataColumn
        
        Private columnHGAKUSEI As Global.System.Data.DataColumn
        
        Private columnHAISYOGAI As Global.System.Data.DataColumn
        
        Private columnHAITOKUSYO As Global.System.Data.DataColumn
        
        Private columnDAMY2 As Global.System.Data.DataColumn
        
        Private columnBASEKYU As Global.System.Data.DataColumn
        
        Private columnHFTIMEOUT As Global.System.Data.DataColumn
        
        Private columnHSTIMEOUT As Global.System.Data.DataColumn
        
        Private columnKFTIMEOUT As Global.System.Data.DataColumn
        
        Private columnKSTIMEOUT As Global.System.Data.DataColumn
        
        Private columnKEKKINTAN As Global.System.Data.DataColumn
        
        Private columnFUSYUROTAN As Global.System.Data.DataColumn
        
        Private columnTUKINKU As Global.System.Data.DataColumn
        
        Private columnOTOFU As Global.System.Data.DataColumn
        
        Private columnHYOZYUN As Global.System.Data.DataColumn
        
        Private columnKENHO As Global.System.Data.DataColumn
        
        Private columnKOSEI As Global.System.Data.DataColumn
        
        Private columnNENKIN As Global.System.Data.DataColumn
        
        Private columnKOYOKU As Global.System.Data.DataColumn
        
        Private columnZYUMINZEI As Global.System.Data.DataColumn
        
        Private columnROKUSA As Global.System.Data.DataColumn
        
        Private columnOTURAN As Global.System.Data.DataColumn
        
        Private columnIRAICODE As Global.System.Data.DataColumn
        
        Private columnFURIKOMICODE As Global.System.Data.DataColumn
        
        Private columnTEATEKIN1 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN2 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN3 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN4 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN5 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN6 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN7 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN8 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN9 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN10 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN11 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN12 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN13 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN14 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN15 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN16 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN17 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN18 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN19 As Global.System.Data.DataColumn
        
        Private columnTEATEKIN20 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN1 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN2 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN3 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN4 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN5 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN6 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN7 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN8 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN9 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN10 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN11 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN12 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN13 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN14 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN15 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN16 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN17 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN18 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN19 As Global.System.Data.DataColumn
        
        Private columnKOJOKIN20 As Global.System.Data.DataColumn
        
        Private columnFUYO As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU1 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU2 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU3 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU4 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU5 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU6 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU7 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU8 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU9 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU10 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU11 As Global.System.Data.DataColumn
        
        Private columnFUYOSOSU12 As Global.System.Data.DataColumn
        
        Private columnSIKYU1 As Global.System.Data.DataColumn
        
        Private columnSIKYU2 As Global.System.Data.DataColumn
        
        Private columnSIKYU3 As Global.System.Data.DataColumn
        
        Private columnSIKYU4 As Global.System.Data.DataColumn
        
        Private columnSIKYU5 As Global.System.Data.DataColumn
        
        Private columnSIKYU6 As Global.System.Data.DataColumn
        
        Private columnSIKYU7 As Global.System.Data.DataColumn
        
        Private columnSIKYU8 As Global.System.Data.DataColumn
        
        Private columnSIKYU9 As Global.System.Data.DataColumn
        
        Private columnSIKYU10 As Global.System.Data.DataColumn
        
        Private columnSIKYU11 As Global.System.Data.DataColumn
        
        Private columnSIKYU12 As Global.System.Data.DataColumn
        
        Private columnYUKYU As Global.System.Data.DataColumn
        
        Private columnTOKUFU2 As Global.System.Data.DataColumn
        
        Private columnDAMY3 As Global.System.Data.DataColumn
        
        Private columnSYUSEI As Global.System.Data.DataColumn
        
        Private columnRDOKYO1 As Global.System.Data.DataColumn
        
        Private columnRDOKYO2 As Global.System.Data.DataColumn
        
        Private columnSEIKU As Global.System.Data.DataColumn
        
        Private columnYUKYU_ZENYUKYUZAN As Global.System.Data.DataColumn
        
        Private columnSYOYO_FUYOSOSU1 As Global.System.Data.DataColumn
        
        Private columnSYOYO_FUYOSOSU2 As Global.System.Data.DataColumn
        
        Private columnSYOYO_FUYOSOSU3 As Global.System.Data.DataColumn
        
        Private columnSYOYO_FUYOSOSU4 As Global.System.Data.DataColumn
        
        Private columnSYOYO_SIKYU1 As Global.System.Data.DataColumn
        
        Private columnSYOYO_SIKYU2 As Global.System.Data.DataColumn
        
        Private columnSYOYO_SIKYU3 As Global.System.Data.DataColumn
        
        Private columnSYOYO_SIKYU4 As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        Public Overloads Function AddESKYMAST2Row( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal SCODE As String,  _
                    ByVal SNO As String,  _
                    ByVal KYUYOKU As String,  _
                    ByVal ZEIKU As String,  _
                    ByVal HAIGU As String,  _
                    ByVal DAMY1 As String,  _
                    ByVal TOKUFU As String,  _
                    ByVal ROZIN As String,  _
                    ByVal RDOKYO As String,  _
                    ByVal SYOGAI As String,  _
                    ByVal SDOKYO As String,  _
                    ByVal TOKUSYO As String,  _
                    ByVal TDOKYO As String,  _
                    ByVal HSYOGAI As String,  _
                    ByVal HTOKUSYO As String,  _
                    ByVal HRONEN As String,  _
                    ByVal HKAFU As String,  _
                    ByVal HGAKUSEI As String,  _
                    ByVal HAISYOGAI As String,  _
                    ByVal HAITOKUSYO As String,  _
                    ByVal DAMY2 As String,  _
                    ByVal BASEKYU As String,  _
                    ByVal HFTIMEOUT As String,  _
                    ByVal HSTIMEOUT As String,  _
                    ByVal KFTIMEOUT As String,  _
                    ByVal KSTIMEOUT As String,  _
                    ByVal KEKKINTAN As String,  _
                    ByVal FUSYUROTAN As String,  _
                    ByVal TUKINKU As String,  _
                    ByVal OTOFU As String,  _
                    ByVal HYOZYUN As String,  _
                    ByVal KENHO As String,  _
                    ByVal KOSEI As String,  _
                    ByVal NENKIN As String,  _
                    ByVal KOYOKU As String,  _
                    ByVal ZYUMINZEI As String,  _
                    ByVal ROKUSA As String,  _
                    ByVal OTURAN As String,  _
                    ByVal IRAICODE As String,  _
                    ByVal FURIKOMICODE As String,  _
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
                    ByVal FUYO As String,  _
                    ByVal FUYOSOSU1 As String,  _
                    ByVal FUYOSOSU2 As String,  _
                    ByVal FUYOSOSU3 As String,  _
                    ByVal FUYOSOSU4 As String,  _
                    ByVal FUYOSOSU5 As String,  _
                    ByVal FUYOSOSU6 As String,  _
                    ByVal FUYOSOSU7 As String,  _
                    ByVal FUYOSOSU8 As String,  _
                    ByVal FUYOSOSU9 As String,  _
                    ByVal FUYOSOSU10 As String,  _
                    ByVal FUYOSOSU11 As String,  _
                    ByVal FUYOSOSU12 As String,  _
                    ByVal SIKYU1 As String,  _
                    ByVal SIKYU2 As String,  _
                    ByVal SIKYU3 As String,  _
                    ByVal SIKYU4 As String,  _
                    ByVal SIKYU5 As String,  _
                    ByVal SIKYU6 As String,  _
                    ByVal SIKYU7 As String,  _
                    ByVal SIKYU8 As String,  _
                    ByVal SIKYU9 As String,  _
                    ByVal SIKYU10 As String,  _
                    ByVal SIKYU11 As String,  _
                    ByVal SIKYU12 As String,  _
                    ByVal YUKYU As String,  _
                    ByVal TOKUFU2 As String,  _
                    ByVal DAMY3 As String,  _
                    ByVal SYUSEI As String,  _
                    ByVal RDOKYO1 As String,  _
                    ByVal RDOKYO2 As String,  _
                    ByVal SEIKU As String,  _
                    ByVal YUKYU_ZENYUKYUZAN As String,  _
                    ByVal SYOYO_FUYOSOSU1 As String,  _
                    ByVal SYOYO_FUYOSOSU2 As String,  _
                    ByVal SYOYO_FUYOSOSU3 As String,  _
                    ByVal SYOYO_FUYOSOSU4 As String,  _
                    ByVal SYOYO_SIKYU1 As String,  _
                    ByVal SYOYO_SIKYU2 As String,  _
                    ByVal SYOYO_SIKYU3 As String,  _
                    ByVal SYOYO_SIKYU4 As String,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As ESKYMAST2Row
            Dim rowESKYMAST2Row As ESKYMAST2Row = CType(Me.NewRow,ESKYMAST2Row)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, SCODE, SNO, KYUYOKU, ZEIKU, HAIGU, DAMY1, TOKUFU, ROZIN, RDOKYO, SYOGAI, SDOKYO, TOKUSYO, TDOKYO, HSYOGAI, HTOKUSYO, HRONEN, HKAFU, HGAKUSEI, HAISYOGAI, HAITOKUSYO, DAMY2, BASEKYU, HFTIMEOUT, HSTIMEOUT, KFTIMEOUT, KSTIMEOUT, KEKKINTAN, FUSYUROTAN, TUKINKU, OTOFU, HYOZYUN, KENHO, KOSEI, NENKIN, KOYOKU, ZYUMINZEI, ROKUSA, OTURAN, IRAICODE, FURIKOMICODE, TEATEKIN1, TEATEKIN2, TEATEKIN3, TEATEKIN4, TEATEKIN5, TEATEKIN6, TEATEKIN7, TEATEKIN8, TEATEKIN9, TEATEKIN10, TEATEKIN11, TEATEKIN12, TEATEKIN13, TEATEKIN14, TEATEKIN15, TEATEKIN16, TEATEKIN17, TEATEKIN18, TEATEKIN19, TEATEKIN20, KOJOKIN1, KOJOKIN2, KOJOKIN3, KOJOKIN4, KOJOKIN5, KOJOKIN6, KOJOKIN7, KOJOKIN8, KOJOKIN9, KOJOKIN10, KOJOKIN11, KOJOKIN12, KOJOKIN13, KOJOKIN14, KOJOKIN15, KOJOKIN16, KOJOKIN17, KOJOKIN18, KOJOKIN19, KOJOKIN20, FUYO, FUYOSOSU1, FUYOSOSU2, FUYOSOSU3, FUYOSOSU4, FUYOSOSU5, FUYOSOSU6, FUYOSOSU7, FUYOSOSU8, FUYOSOSU9, FUYOSOSU10, FUYOSOSU11, FUYOSOSU12, SIKYU1, SIKYU2, SIKYU3, SIKYU4, SIKYU5, SIKYU6, SIKYU7, SIKYU8, SIKYU9, SIKYU10, SIKYU11, SIKYU12, YUKYU, TOKUFU2, DAMY3, SYUSEI, RDOKYO1, RDOKYO2, SEIKU, YUKYU_ZENYUKYUZAN, SYOYO_FUYOSOSU1, SYOYO_FUYOSOSU2, SYOYO_FUYOSOSU3, SYOYO_FUYOSOSU4, SYOYO_SIKYU1, SYOYO_SIKYU2, SYOYO_SIKYU3, SYOYO_SIKYU4, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowESKYMAST2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowESKYMAST2Row)
            Return rowESKYMAST2Row
        End Function
        
        Public Function GetEnumerator()  _
                    As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESKYMAST2DataTable = CType(MyBase.Clone,ESKYMAST2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESKYMAST2DataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnSCODE = MyBase.Columns("SCODE")
            Me.columnSNO = MyBase.Columns("SNO")
            Me.columnKYUYOKU = MyBase.Columns("KYUYOKU")
            Me.columnZEIKU = MyBase.Columns("ZEIKU")
            Me.columnHAIGU = MyBase.Columns("HAIGU")
            Me.columnDAMY1 = MyBase.Columns("DAMY1")
            Me.columnTOKUFU = MyBase.Columns("TOKUFU")
            Me.columnROZIN = MyBase.Columns("ROZIN")
            Me.columnRDOKYO = MyBase.Columns("RDOKYO")
            Me.columnSYOGAI = MyBase.Columns("SYOGAI")
            Me.columnSDOKYO = MyBase.Columns("SDOKYO")
            Me.columnTOKUSYO = MyBase.Columns("TOKUSYO")
            Me.columnTDOKYO = MyBase.Columns("TDOKYO")
            Me.columnHSYOGAI = MyBase.Columns("HSYOGAI")
            Me.columnHTOKUSYO = MyBase.Columns("HTOKUSYO")
            Me.columnHRONEN = MyBase.Columns("HRONEN")
            Me.columnHKAFU = MyBase.Columns("HKAFU")
            Me.columnHGAKUSEI = MyBase.Columns("HGAKUSEI")
            Me.columnHAISYOGAI = MyBase.Columns("HAISYOGAI")
            Me.columnHAITOKUSYO = MyBase.Columns("HAITOKUSYO")
            Me.columnDAMY2 = MyBase.Columns("DAMY2")
            Me.columnBASEKYU = MyBase.Columns("BASEKYU")
            Me.columnHFTIMEOUT = MyBase.Columns("HFTIMEOUT")
            Me.columnHSTIMEOUT = MyBase.Columns("HSTIMEOUT")
            Me.columnKFTIMEOUT = MyBase.Columns("KFTIMEOUT")
            Me.columnKSTIMEOUT = MyBase.Columns("KSTIMEOUT")
            Me.columnKEKKINTAN = MyBase.Columns("KEKKINTAN")
            Me.columnFUSYUROTAN = MyBase.Columns("FUSYUROTAN")
            Me.columnTUKINKU = MyBase.Columns("TUKINKU")
            Me.columnOTOFU = MyBase.Columns("OTOFU")
            Me.columnHYOZYUN = MyBase.Columns("HYOZYUN")
            Me.columnKENHO = MyBase.Columns("KENHO")
            Me.columnKOSEI = MyBase.Columns("KOSEI")
            Me.columnNENKIN = MyBase.Columns("NENKIN")
            Me.columnKOYOKU = MyBase.Columns("KOYOKU")
            Me.columnZYUMINZEI = MyBase.Columns("ZYUMINZEI")
            Me.columnROKUSA = MyBase.Columns("ROKUSA")
            Me.columnOTURAN = MyBase.Columns("OTURAN")
            Me.columnIRAICODE = MyBase.Columns("IRAICODE")
            Me.columnFURIKOMICODE = MyBase.Columns("FURIKOMICODE")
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
            Me.columnFUYO = MyBase.Columns("FUYO")
            Me.columnFUYOSOSU1 = MyBase.Columns("FUYOSOSU1")
            Me.columnFUYOSOSU2 = MyBase.Columns("FUYOSOSU2")
            Me.columnFUYOSOSU3 = MyBase.Columns("FUYOSOSU3")
            Me.columnFUYOSOSU4 = MyBase.Columns("FUYOSOSU4")
            Me.columnFUYOSOSU5 = MyBase.Columns("FUYOSOSU5")
            Me.columnFUYOSOSU6 = MyBase.Columns("FUYOSOSU6")
            Me.columnFUYOSOSU7 = MyBase.Columns("FUYOSOSU7")
            Me.columnFUYOSOSU8 = MyBase.Columns("FUYOSOSU8")
            Me.columnFUYOSOSU9 = MyBase.Columns("FUYOSOSU9")
            Me.columnFUYOSOSU10 = MyBase.Columns("FUYOSOSU10")
            Me.columnFUYOSOSU11 = MyBase.Columns("FUYOSOSU11")
            Me.columnFUYOSOSU12 = MyBase.Columns("FUYOSOSU12")
            Me.columnSIKYU1 = MyBase.Columns("SIKYU1")
            Me.columnSIKYU2 = MyBase.Columns("SIKYU2")
            Me.columnSIKYU3 = MyBase.Columns("SIKYU3")
            Me.columnSIKYU4 = MyBase.Columns("SIKYU4")
            Me.columnSIKYU5 = MyBase.Columns("SIKYU5")
            Me.columnSIKYU6 = MyBase.Columns("SIKYU6")
            Me.columnSIKYU7 = MyBase.Columns("SIKYU7")
            Me.columnSIKYU8 = MyBase.Columns("SIKYU8")
            Me.columnSIKYU9 = MyBase.Columns("SIKYU9")
            Me.columnSIKYU10 = MyBase.Columns("SIKYU10")
            Me.columnSIKYU11 = MyBase.Columns("SIKYU11")
            Me.columnSIKYU12 = MyBase.Columns("SIKYU12")
            Me.columnYUKYU = MyBase.Columns("YUKYU")
            Me.columnTOKUFU2 = MyBase.Columns("TOKUFU2")
            Me.columnDAMY3 = MyBase.Columns("DAMY3")
            Me.columnSYUSEI = MyBase.Columns("SYUSEI")
            Me.columnRDOKYO1 = MyBase.Columns("RDOKYO1")
            Me.columnRDOKYO2 = MyBase.Columns("RDOKYO2")
            Me.columnSEIKU = MyBase.Columns("SEIKU")
            Me.columnYUKYU_ZENYUKYUZAN = MyBase.Columns("YUKYU_ZENYUKYUZAN")
            Me.columnSYOYO_FUYOSOSU1 = MyBase.Columns("SYOYO_FUYOSOSU1")
            Me.columnSYOYO_FUYOSOSU2 = MyBase.Columns("SYOYO_FUYOSOSU2")
            Me.columnSYOYO_FUYOSOSU3 = MyBase.Columns("SYOYO_FUYOSOSU3")
            Me.columnSYOYO_FUYOSOSU4 = MyBase.Columns("SYOYO_FUYOSOSU4")
            Me.columnSYOYO_SIKYU1 = MyBase.Columns("SYOYO_SIKYU1")
            Me.columnSYOYO_SIKYU2 = MyBase.Columns("SYOYO_SIKYU2")
            Me.columnSYOYO_SIKYU3 = MyBase.Columns("SYOYO_SIKYU3")
            Me.columnSYOYO_SIKYU4 = MyBase.Columns("SYOYO_SIKYU4")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
    End Class
    
End Class
