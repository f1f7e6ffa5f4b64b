Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits Global.System.Data.DataSet

    Partial Public Class ESKYMAST2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnSCODE = New Global.System.Data.DataColumn("SCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSCODE)
            Me.columnSNO = New Global.System.Data.DataColumn("SNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSNO)
            Me.columnKYUYOKU = New Global.System.Data.DataColumn("KYUYOKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKYUYOKU)
            Me.columnZEIKU = New Global.System.Data.DataColumn("ZEIKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZEIKU)
            Me.columnHAIGU = New Global.System.Data.DataColumn("HAIGU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAIGU)
            Me.columnDAMY1 = New Global.System.Data.DataColumn("DAMY1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY1)
            Me.columnTOKUFU = New Global.System.Data.DataColumn("TOKUFU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOKUFU)
            Me.columnROZIN = New Global.System.Data.DataColumn("ROZIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROZIN)
            Me.columnRDOKYO = New Global.System.Data.DataColumn("RDOKYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRDOKYO)
            Me.columnSYOGAI = New Global.System.Data.DataColumn("SYOGAI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOGAI)
            Me.columnSDOKYO = New Global.System.Data.DataColumn("SDOKYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSDOKYO)
            Me.columnTOKUSYO = New Global.System.Data.DataColumn("TOKUSYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOKUSYO)
            Me.columnTDOKYO = New Global.System.Data.DataColumn("TDOKYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDOKYO)
            Me.columnHSYOGAI = New Global.System.Data.DataColumn("HSYOGAI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSYOGAI)
            Me.columnHTOKUSYO = New Global.System.Data.DataColumn("HTOKUSYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHTOKUSYO)
            Me.columnHRONEN = New Global.System.Data.DataColumn("HRONEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHRONEN)
            Me.columnHKAFU = New Global.System.Data.DataColumn("HKAFU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHKAFU)
            Me.columnHGAKUSEI = New Global.System.Data.DataColumn("HGAKUSEI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHGAKUSEI)
            Me.columnHAISYOGAI = New Global.System.Data.DataColumn("HAISYOGAI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAISYOGAI)
            Me.columnHAITOKUSYO = New Global.System.Data.DataColumn("HAITOKUSYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAITOKUSYO)
            Me.columnDAMY2 = New Global.System.Data.DataColumn("DAMY2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY2)
            Me.columnBASEKYU = New Global.System.Data.DataColumn("BASEKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASEKYU)
            Me.columnHFTIMEOUT = New Global.System.Data.DataColumn("HFTIMEOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHFTIMEOUT)
            Me.columnHSTIMEOUT = New Global.System.Data.DataColumn("HSTIMEOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSTIMEOUT)
            Me.columnKFTIMEOUT = New Global.System.Data.DataColumn("KFTIMEOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFTIMEOUT)
            Me.columnKSTIMEOUT = New Global.System.Data.DataColumn("KSTIMEOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKSTIMEOUT)
            Me.columnKEKKINTAN = New Global.System.Data.DataColumn("KEKKINTAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKEKKINTAN)
            Me.columnFUSYUROTAN = New Global.System.Data.DataColumn("FUSYUROTAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYUROTAN)
            Me.columnTUKINKU = New Global.System.Data.DataColumn("TUKINKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU)
            Me.columnOTOFU = New Global.System.Data.DataColumn("OTOFU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTOFU)
            Me.columnHYOZYUN = New Global.System.Data.DataColumn("HYOZYUN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHYOZYUN)
            Me.columnKENHO = New Global.System.Data.DataColumn("KENHO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKENHO)
            Me.columnKOSEI = New Global.System.Data.DataColumn("KOSEI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOSEI)
            Me.columnNENKIN = New Global.System.Data.DataColumn("NENKIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNENKIN)
            Me.columnKOYOKU = New Global.System.Data.DataColumn("KOYOKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOKU)
            Me.columnZYUMINZEI = New Global.System.Data.DataColumn("ZYUMINZEI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZYUMINZEI)
            Me.columnROKUSA = New Global.System.Data.DataColumn("ROKUSA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROKUSA)
            Me.columnOTURAN = New Global.System.Data.DataColumn("OTURAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTURAN)
            Me.columnIRAICODE = New Global.System.Data.DataColumn("IRAICODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRAICODE)
            Me.columnFURIKOMICODE = New Global.System.Data.DataColumn("FURIKOMICODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFURIKOMICODE)
            Me.columnTEATEKIN1 = New Global.System.Data.DataColumn("TEATEKIN1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN1)
            Me.columnTEATEKIN2 = New Global.System.Data.DataColumn("TEATEKIN2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN2)
            Me.columnTEATEKIN3 = New Global.System.Data.DataColumn("TEATEKIN3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN3)
            Me.columnTEATEKIN4 = New Global.System.Data.DataColumn("TEATEKIN4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN4)
            Me.columnTEATEKIN5 = New Global.System.Data.DataColumn("TEATEKIN5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN5)
            Me.columnTEATEKIN6 = New Global.System.Data.DataColumn("TEATEKIN6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN6)
            Me.columnTEATEKIN7 = New Global.System.Data.DataColumn("TEATEKIN7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN7)
            Me.columnTEATEKIN8 = New Global.System.Data.DataColumn("TEATEKIN8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN8)
            Me.columnTEATEKIN9 = New Global.System.Data.DataColumn("TEATEKIN9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN9)
            Me.columnTEATEKIN10 = New Global.System.Data.DataColumn("TEATEKIN10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN10)
            Me.columnTEATEKIN11 = New Global.System.Data.DataColumn("TEATEKIN11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN11)
            Me.columnTEATEKIN12 = New Global.System.Data.DataColumn("TEATEKIN12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN12)
            Me.columnTEATEKIN13 = New Global.System.Data.DataColumn("TEATEKIN13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN13)
            Me.columnTEATEKIN14 = New Global.System.Data.DataColumn("TEATEKIN14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN14)
            Me.columnTEATEKIN15 = New Global.System.Data.DataColumn("TEATEKIN15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN15)
            Me.columnTEATEKIN16 = New Global.System.Data.DataColumn("TEATEKIN16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN16)
            Me.columnTEATEKIN17 = New Global.System.Data.DataColumn("TEATEKIN17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN17)
            Me.columnTEATEKIN18 = New Global.System.Data.DataColumn("TEATEKIN18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN18)
            Me.columnTEATEKIN19 = New Global.System.Data.DataColumn("TEATEKIN19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN19)
            Me.columnTEATEKIN20 = New Global.System.Data.DataColumn("TEATEKIN20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN20)
            Me.columnKOJOKIN1 = New Global.System.Data.DataColumn("KOJOKIN1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN1)
            Me.columnKOJOKIN2 = New Global.System.Data.DataColumn("KOJOKIN2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN2)
            Me.columnKOJOKIN3 = New Global.System.Data.DataColumn("KOJOKIN3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN3)
            Me.columnKOJOKIN4 = New Global.System.Data.DataColumn("KOJOKIN4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN4)
            Me.columnKOJOKIN5 = New Global.System.Data.DataColumn("KOJOKIN5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN5)
            Me.columnKOJOKIN6 = New Global.System.Data.DataColumn("KOJOKIN6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN6)
            Me.columnKOJOKIN7 = New Global.System.Data.DataColumn("KOJOKIN7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN7)
            Me.columnKOJOKIN8 = New Global.System.Data.DataColumn("KOJOKIN8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN8)
            Me.columnKOJOKIN9 = New Global.System.Data.DataColumn("KOJOKIN9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN9)
            Me.columnKOJOKIN10 = New Global.System.Data.DataColumn("KOJOKIN10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN10)
            Me.columnKOJOKIN11 = New Global.System.Data.DataColumn("KOJOKIN11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN11)
            Me.columnKOJOKIN12 = New Global.System.Data.DataColumn("KOJOKIN12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN12)
            Me.columnKOJOKIN13 = New Global.System.Data.DataColumn("KOJOKIN13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN13)
            Me.columnKOJOKIN14 = New Global.System.Data.DataColumn("KOJOKIN14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN14)
            Me.columnKOJOKIN15 = New Global.System.Data.DataColumn("KOJOKIN15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN15)
            Me.columnKOJOKIN16 = New Global.System.Data.DataColumn("KOJOKIN16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN16)
            Me.columnKOJOKIN17 = New Global.System.Data.DataColumn("KOJOKIN17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN17)
            Me.columnKOJOKIN18 = New Global.System.Data.DataColumn("KOJOKIN18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN18)
            Me.columnKOJOKIN19 = New Global.System.Data.DataColumn("KOJOKIN19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN19)
            Me.columnKOJOKIN20 = New Global.System.Data.DataColumn("KOJOKIN20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN20)
            Me.columnFUYO = New Global.System.Data.DataColumn("FUYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYO)
            Me.columnFUYOSOSU1 = New Global.System.Data.DataColumn("FUYOSOSU1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU1)
            Me.columnFUYOSOSU2 = New Global.System.Data.DataColumn("FUYOSOSU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU2)
            Me.columnFUYOSOSU3 = New Global.System.Data.DataColumn("FUYOSOSU3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU3)
            Me.columnFUYOSOSU4 = New Global.System.Data.DataColumn("FUYOSOSU4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU4)
            Me.columnFUYOSOSU5 = New Global.System.Data.DataColumn("FUYOSOSU5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU5)
            Me.columnFUYOSOSU6 = New Global.System.Data.DataColumn("FUYOSOSU6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU6)
            Me.columnFUYOSOSU7 = New Global.System.Data.DataColumn("FUYOSOSU7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU7)
            Me.columnFUYOSOSU8 = New Global.System.Data.DataColumn("FUYOSOSU8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU8)
            Me.columnFUYOSOSU9 = New Global.System.Data.DataColumn("FUYOSOSU9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU9)
            Me.columnFUYOSOSU10 = New Global.System.Data.DataColumn("FUYOSOSU10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU10)
            Me.columnFUYOSOSU11 = New Global.System.Data.DataColumn("FUYOSOSU11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU11)
            Me.columnFUYOSOSU12 = New Global.System.Data.DataColumn("FUYOSOSU12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSOSU12)
            Me.columnSIKYU1 = New Global.System.Data.DataColumn("SIKYU1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU1)
            Me.columnSIKYU2 = New Global.System.Data.DataColumn("SIKYU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU2)
            Me.columnSIKYU3 = New Global.System.Data.DataColumn("SIKYU3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU3)
            Me.columnSIKYU4 = New Global.System.Data.DataColumn("SIKYU4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU4)
            Me.columnSIKYU5 = New Global.System.Data.DataColumn("SIKYU5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU5)
            Me.columnSIKYU6 = New Global.System.Data.DataColumn("SIKYU6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU6)
            Me.columnSIKYU7 = New Global.System.Data.DataColumn("SIKYU7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU7)
            Me.columnSIKYU8 = New Global.System.Data.DataColumn("SIKYU8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU8)
            Me.columnSIKYU9 = New Global.System.Data.DataColumn("SIKYU9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU9)
            Me.columnSIKYU10 = New Global.System.Data.DataColumn("SIKYU10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU10)
            Me.columnSIKYU11 = New Global.System.Data.DataColumn("SIKYU11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU11)
            Me.columnSIKYU12 = New Global.System.Data.DataColumn("SIKYU12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU12)
            Me.columnYUKYU = New Global.System.Data.DataColumn("YUKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU)
            Me.columnTOKUFU2 = New Global.System.Data.DataColumn("TOKUFU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOKUFU2)
            Me.columnDAMY3 = New Global.System.Data.DataColumn("DAMY3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY3)
            Me.columnSYUSEI = New Global.System.Data.DataColumn("SYUSEI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYUSEI)
            Me.columnRDOKYO1 = New Global.System.Data.DataColumn("RDOKYO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRDOKYO1)
            Me.columnRDOKYO2 = New Global.System.Data.DataColumn("RDOKYO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRDOKYO2)
            Me.columnSEIKU = New Global.System.Data.DataColumn("SEIKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEIKU)
            Me.columnYUKYU_ZENYUKYUZAN = New Global.System.Data.DataColumn("YUKYU_ZENYUKYUZAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_ZENYUKYUZAN)
            Me.columnSYOYO_FUYOSOSU1 = New Global.System.Data.DataColumn("SYOYO_FUYOSOSU1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_FUYOSOSU1)
            Me.columnSYOYO_FUYOSOSU2 = New Global.System.Data.DataColumn("SYOYO_FUYOSOSU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_FUYOSOSU2)
            Me.columnSYOYO_FUYOSOSU3 = New Global.System.Data.DataColumn("SYOYO_FUYOSOSU3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_FUYOSOSU3)
            Me.columnSYOYO_FUYOSOSU4 = New Global.System.Data.DataColumn("SYOYO_FUYOSOSU4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_FUYOSOSU4)
            Me.columnSYOYO_SIKYU1 = New Global.System.Data.DataColumn("SYOYO_SIKYU1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_SIKYU1)
            Me.columnSYOYO_SIKYU2 = New Global.System.Data.DataColumn("SYOYO_SIKYU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_SIKYU2)
            Me.columnSYOYO_SIKYU3 = New Global.System.Data.DataColumn("SYOYO_SIKYU3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_SIKYU3)
            Me.columnSYOYO_SIKYU4 = New Global.System.Data.DataColumn("SYOYO_SIKYU4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO_SIKYU4)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
        End Sub
        
        Public Function NewESKYMAST2Row() As ESKYMAST2Row
            Return CType(Me.NewRow,ESKYMAST2Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESKYMAST2Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESKYMAST2Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ESKYMAST2RowChangedEvent) Is Nothing) Then
                RaiseEvent ESKYMAST2RowChanged(Me, New ESKYMAST2RowChangeEvent(CType(e.Row,ESKYMAST2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ESKYMAST2RowChangingEvent) Is Nothing) Then
                RaiseEvent ESKYMAST2RowChanging(Me, New ESKYMAST2RowChangeEvent(CType(e.Row,ESKYMAST2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ESKYMAST2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ESKYMAST2RowDeleted(Me, New ESKYMAST2RowChangeEvent(CType(e.Row,ESKYMAST2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ESKYMAST2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ESKYMAST2RowDeleting(Me, New ESKYMAST2RowChangeEvent(CType(e.Row,ESKYMAST2Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveESKYMAST2Row(ByVal row As ESKYMAST2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class ESKYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Private tableESKYMAST2 As ESKYMAST2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESKYMAST2 = CType(Me.Table,ESKYMAST2DataTable)
        End Sub
        
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESKYMAST2.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKYMAST2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESKYMAST2.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESKYMAST2.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKYMAST2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSCODE() As Object
            Get
                Return Me(Me.tableESKYMAST2.SCODEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.SCODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SCODE() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.SCODEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.SCODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSNO() As Object
            Get
                Return Me(Me.tableESKYMAST2.SNOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.SNOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SNO() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.SNOColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.SNOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKYUYOKU() As Object
            Get
                Return Me(Me.tableESKYMAST2.KYUYOKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.KYUYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KYUYOKU() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KYUYOKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KYUYOKUColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
