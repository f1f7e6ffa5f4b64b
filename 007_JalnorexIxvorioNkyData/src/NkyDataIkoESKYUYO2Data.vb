' Defines a typed DataSet whose nested table fixes a schema of 157 columns and hands out strongly
' typed rows. InitClass creates each DataColumn, keeps it in its own field and adds it to the
' table, so column positions follow the order of those calls; it then marks four leading columns
' as non-nullable. Row creation runs through NewRowFromBuilder, which the DataTable base calls
' when it makes a row, so NewESKYUYO2Row can cast the result and GetRowType reports the same row
' class. OnRowChanged forwards each base row-change notification as a typed ESKYUYO2RowChanged
' event. The column fields are Nothing until InitClass has run.
Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits DataSet
    Partial Public Class ESKYUYO2DataTable
        Inherits DataTable
        Implements IEnumerable
        ''' <summary>
        ''' Builds the table schema. Each column is created with no expression, so none is computed,
        ''' and with MappingType.Element, so it is written as a child element when the data is
        ''' serialized to XML. Each new column is both stored in its field and added to Columns, so
        ''' the field and the collection entry are the same object. Ordinals follow the order of the
        ''' Add calls: JimushoID is 0, SCODE is 4 and LastUpdateTime is 156. Inserting, removing or
        ''' moving a pair of lines shifts every later ordinal used by index access or ItemArray.
        ''' </summary>
        Private Sub InitClass()
            ' JimushoID is stored as text and is one of the four columns made non-nullable at the
            ' end of this method, so it must be set before the row can be added.
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            ' NaibuID, Tsuki and Kai are Integer columns. A value assigned to them is converted to
            ' Int32 when it is set, and one that cannot be converted, such as the text "x", is
            ' rejected with an exception at assignment instead of being stored.
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnTsuki = New DataColumn("Tsuki", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New DataColumn("Kai", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            ' From SCODE onward every column except RowVersion and LastUpdateTime is String, so
            ' numeric-looking values are kept as text. Sorting and Select comparisons on them are
            ' textual: "10" orders before "9", and "007" and "7" are different values.
            Me.columnSCODE = New DataColumn("SCODE", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSCODE)
            Me.columnSNO = New DataColumn("SNO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSNO)
            Me.columnSIKYU = New DataColumn("SIKYU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU)
            Me.columnKIHONKYU = New DataColumn("KIHONKYU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKIHONKYU)
            Me.columnYUKYU = New DataColumn("YUKYU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU)
            Me.columnYUKYUSYOU = New DataColumn("YUKYUSYOU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYUSYOU)
            Me.columnYUKYU_KOSIN_F = New DataColumn("YUKYU_KOSIN_F", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_KOSIN_F)
            Me.columnKOYOKU = New DataColumn("KOYOKU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOKU)
            Me.columnTUKINKU = New DataColumn("TUKINKU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU)
            Me.columnTEIKI_BETUKIN = New DataColumn("TEIKI_BETUKIN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEIKI_BETUKIN)
            Me.columnZANGYOTE = New DataColumn("ZANGYOTE", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZANGYOTE)
            Me.columnFUSYURO = New DataColumn("FUSYURO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYURO)
            Me.columnSOSIKYU = New DataColumn("SOSIKYU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSOSIKYU)
            Me.columnKAZEISOGAK = New DataColumn("KAZEISOGAK", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKAZEISOGAK)
            Me.columnYUKYUZAN = New DataColumn("YUKYUZAN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYUZAN)
            Me.columnKENHO = New DataColumn("KENHO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKENHO)
            Me.columnKOUSEI = New DataColumn("KOUSEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOUSEI)
            Me.columnKOUNEN = New DataColumn("KOUNEN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOUNEN)
            Me.columnKOYOH = New DataColumn("KOYOH", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOH)
            ' DAMY3 is an ordinary nullable String column at ordinal 23, between KOYOH and
            ' SYOTOKUZEI. It counts toward ordinals like any other column, so removing it would
            ' shift the 133 columns after it.
            Me.columnDAMY3 = New DataColumn("DAMY3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY3)
            Me.columnSYOTOKUZEI = New DataColumn("SYOTOKUZEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOTOKUZEI)
            Me.columnZYUMINZEI = New DataColumn("ZYUMINZEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZYUMINZEI)
            Me.columnTEIKI_KIN = New DataColumn("TEIKI_KIN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEIKI_KIN)
            Me.columnKOZYOKEI = New DataColumn("KOZYOKEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZYOKEI)
            Me.columnTYOSEIGAKU = New DataColumn("TYOSEIGAKU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTYOSEIGAKU)
            Me.columnSASIHIKI = New DataColumn("SASIHIKI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSASIHIKI)
            Me.columnSYUKKIN = New DataColumn("SYUKKIN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSYUKKIN)
            Me.columnKEKKINHI = New DataColumn("KEKKINHI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKEKKINHI)
            Me.columnFUSYUROTIME = New DataColumn("FUSYUROTIME", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYUROTIME)
            Me.columnZEIKU = New DataColumn("ZEIKU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZEIKU)
            Me.columnOTURAN = New DataColumn("OTURAN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOTURAN)
            ' HFZANGYO, HSZANGYO, KFZANGYO and KSZANGYO, at ordinals 35 to 38, set an HF, HS, KF,
            ' KS order. The ZANMONEY columns at 45 to 48 and the TIMEOUT2 columns at 139 to 142
            ' repeat it, so the nth member of each group lines up with the nth member of the
            ' others.
            Me.columnHFZANGYO = New DataColumn("HFZANGYO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHFZANGYO)
            Me.columnHSZANGYO = New DataColumn("HSZANGYO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHSZANGYO)
            Me.columnKFZANGYO = New DataColumn("KFZANGYO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKFZANGYO)
            Me.columnKSZANGYO = New DataColumn("KSZANGYO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKSZANGYO)
            Me.columnFUYOSYASU = New DataColumn("FUYOSYASU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYOSYASU)
            Me.columnRODODAY = New DataColumn("RODODAY", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRODODAY)
            Me.columnKYURYOKU = New DataColumn("KYURYOKU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKYURYOKU)
            Me.columnHIKAZEIKEI = New DataColumn("HIKAZEIKEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHIKAZEIKEI)
            Me.columnSOCHINGIN = New DataColumn("SOCHINGIN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSOCHINGIN)
            ' DAMY2 sits at ordinal 44, after SOCHINGIN, and like DAMY3 is a normal nullable
            ' String column.
            Me.columnDAMY2 = New DataColumn("DAMY2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY2)
            Me.columnHFZANMONEY = New DataColumn("HFZANMONEY", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHFZANMONEY)
            Me.columnHSZANMONEY = New DataColumn("HSZANMONEY", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHSZANMONEY)
            Me.columnKFZANMONEY = New DataColumn("KFZANMONEY", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKFZANMONEY)
            Me.columnKSZANMONEY = New DataColumn("KSZANMONEY", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKSZANMONEY)
            Me.columnIRAIBUNKC = New DataColumn("IRAIBUNKC", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIRAIBUNKC)
            Me.columnFURIKOMIBUNKC = New DataColumn("FURIKOMIBUNKC", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFURIKOMIBUNKC)
            Me.columnOTOFU = New DataColumn("OTOFU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOTOFU)
            Me.columnTH = New DataColumn("TH", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTH)
            Me.columnHASUMOTOKIN = New DataColumn("HASUMOTOKIN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHASUMOTOKIN)
            ' The twenty TEATEKIN columns occupy ordinals 54 to 73 in number order, so TEATEKINn
            ' is at 53 + n; for example, TEATEKIN5 is at 58. A lookup that builds these names as
            ' "TEATEKIN" & n depends on the numbering running from 1 to 20 with no gaps.
            Me.columnTEATEKIN1 = New DataColumn("TEATEKIN1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN1)
            Me.columnTEATEKIN2 = New DataColumn("TEATEKIN2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN2)
            Me.columnTEATEKIN3 = New DataColumn("TEATEKIN3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN3)
            Me.columnTEATEKIN4 = New DataColumn("TEATEKIN4", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN4)
            Me.columnTEATEKIN5 = New DataColumn("TEATEKIN5", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN5)
            Me.columnTEATEKIN6 = New DataColumn("TEATEKIN6", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN6)
            Me.columnTEATEKIN7 = New DataColumn("TEATEKIN7", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN7)
            Me.columnTEATEKIN8 = New DataColumn("TEATEKIN8", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN8)
            Me.columnTEATEKIN9 = New DataColumn("TEATEKIN9", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN9)
            Me.columnTEATEKIN10 = New DataColumn("TEATEKIN10", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN10)
            Me.columnTEATEKIN11 = New DataColumn("TEATEKIN11", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN11)
            Me.columnTEATEKIN12 = New DataColumn("TEATEKIN12", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN12)
            Me.columnTEATEKIN13 = New DataColumn("TEATEKIN13", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN13)
            Me.columnTEATEKIN14 = New DataColumn("TEATEKIN14", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN14)
            Me.columnTEATEKIN15 = New DataColumn("TEATEKIN15", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN15)
            Me.columnTEATEKIN16 = New DataColumn("TEATEKIN16", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN16)
            Me.columnTEATEKIN17 = New DataColumn("TEATEKIN17", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN17)
            Me.columnTEATEKIN18 = New DataColumn("TEATEKIN18", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN18)
            Me.columnTEATEKIN19 = New DataColumn("TEATEKIN19", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN19)
            Me.columnTEATEKIN20 = New DataColumn("TEATEKIN20", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKIN20)
            ' KOJOKIN1 to KOJOKIN20 follow at ordinals 74 to 93, so KOJOKINn is at 73 + n, exactly
            ' 20 places after the TEATEKIN column with the same number.
            Me.columnKOJOKIN1 = New DataColumn("KOJOKIN1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN1)
            Me.columnKOJOKIN2 = New DataColumn("KOJOKIN2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN2)
            Me.columnKOJOKIN3 = New DataColumn("KOJOKIN3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN3)
            Me.columnKOJOKIN4 = New DataColumn("KOJOKIN4", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN4)
            Me.columnKOJOKIN5 = New DataColumn("KOJOKIN5", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN5)
            Me.columnKOJOKIN6 = New DataColumn("KOJOKIN6", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN6)
            Me.columnKOJOKIN7 = New DataColumn("KOJOKIN7", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN7)
            Me.columnKOJOKIN8 = New DataColumn("KOJOKIN8", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN8)
            Me.columnKOJOKIN9 = New DataColumn("KOJOKIN9", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN9)
            Me.columnKOJOKIN10 = New DataColumn("KOJOKIN10", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN10)
            Me.columnKOJOKIN11 = New DataColumn("KOJOKIN11", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN11)
            Me.columnKOJOKIN12 = New DataColumn("KOJOKIN12", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN12)
            Me.columnKOJOKIN13 = New DataColumn("KOJOKIN13", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN13)
            Me.columnKOJOKIN14 = New DataColumn("KOJOKIN14", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN14)
            Me.columnKOJOKIN15 = New DataColumn("KOJOKIN15", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN15)
            Me.columnKOJOKIN16 = New DataColumn("KOJOKIN16", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN16)
            Me.columnKOJOKIN17 = New DataColumn("KOJOKIN17", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN17)
            Me.columnKOJOKIN18 = New DataColumn("KOJOKIN18", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN18)
            Me.columnKOJOKIN19 = New DataColumn("KOJOKIN19", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN19)
            Me.columnKOJOKIN20 = New DataColumn("KOJOKIN20", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKIN20)
            ' TEATESURYO1 to TEATESURYO20 take ordinals 94 to 113, keeping the same 20-column
            ' stride. For example, TEATEKIN3 is at 56, KOJOKIN3 at 76 and TEATESURYO3 at 96.
            Me.columnTEATESURYO1 = New DataColumn("TEATESURYO1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO1)
            Me.columnTEATESURYO2 = New DataColumn("TEATESURYO2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO2)
            Me.columnTEATESURYO3 = New DataColumn("TEATESURYO3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO3)
            Me.columnTEATESURYO4 = New DataColumn("TEATESURYO4", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO4)
            Me.columnTEATESURYO5 = New DataColumn("TEATESURYO5", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO5)
            Me.columnTEATESURYO6 = New DataColumn("TEATESURYO6", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO6)
            Me.columnTEATESURYO7 = New DataColumn("TEATESURYO7", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO7)
            Me.columnTEATESURYO8 = New DataColumn("TEATESURYO8", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO8)
            Me.columnTEATESURYO9 = New DataColumn("TEATESURYO9", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO9)
            Me.columnTEATESURYO10 = New DataColumn("TEATESURYO10", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO10)
            Me.columnTEATESURYO11 = New DataColumn("TEATESURYO11", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO11)
            Me.columnTEATESURYO12 = New DataColumn("TEATESURYO12", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO12)
            Me.columnTEATESURYO13 = New DataColumn("TEATESURYO13", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO13)
            Me.columnTEATESURYO14 = New DataColumn("TEATESURYO14", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO14)
            Me.columnTEATESURYO15 = New DataColumn("TEATESURYO15", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO15)
            Me.columnTEATESURYO16 = New DataColumn("TEATESURYO16", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO16)
            Me.columnTEATESURYO17 = New DataColumn("TEATESURYO17", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO17)
            Me.columnTEATESURYO18 = New DataColumn("TEATESURYO18", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO18)
            Me.columnTEATESURYO19 = New DataColumn("TEATESURYO19", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO19)
            Me.columnTEATESURYO20 = New DataColumn("TEATESURYO20", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATESURYO20)
            ' KOJOSURYOn is at 113 + n, so KOJOSURYO3 is at 116 and KOJOSURYO20, the last numbered
            ' column, is at 133.
            Me.columnKOJOSURYO1 = New DataColumn("KOJOSURYO1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO1)
            Me.columnKOJOSURYO2 = New DataColumn("KOJOSURYO2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO2)
            Me.columnKOJOSURYO3 = New DataColumn("KOJOSURYO3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO3)
            Me.columnKOJOSURYO4 = New DataColumn("KOJOSURYO4", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO4)
            Me.columnKOJOSURYO5 = New DataColumn("KOJOSURYO5", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO5)
            Me.columnKOJOSURYO6 = New DataColumn("KOJOSURYO6", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO6)
            Me.columnKOJOSURYO7 = New DataColumn("KOJOSURYO7", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO7)
            Me.columnKOJOSURYO8 = New DataColumn("KOJOSURYO8", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO8)
            Me.columnKOJOSURYO9 = New DataColumn("KOJOSURYO9", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO9)
            Me.columnKOJOSURYO10 = New DataColumn("KOJOSURYO10", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO10)
            Me.columnKOJOSURYO11 = New DataColumn("KOJOSURYO11", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO11)
            Me.columnKOJOSURYO12 = New DataColumn("KOJOSURYO12", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO12)
            Me.columnKOJOSURYO13 = New DataColumn("KOJOSURYO13", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO13)
            Me.columnKOJOSURYO14 = New DataColumn("KOJOSURYO14", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO14)
            Me.columnKOJOSURYO15 = New DataColumn("KOJOSURYO15", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO15)
            Me.columnKOJOSURYO16 = New DataColumn("KOJOSURYO16", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO16)
            Me.columnKOJOSURYO17 = New DataColumn("KOJOSURYO17", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO17)
            Me.columnKOJOSURYO18 = New DataColumn("KOJOSURYO18", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO18)
            Me.columnKOJOSURYO19 = New DataColumn("KOJOSURYO19", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO19)
            Me.columnKOJOSURYO20 = New DataColumn("KOJOSURYO20", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOSURYO20)
            ' TEATEKEI and KOJOKEI are plain String columns with no expression, so the table does
            ' not derive them from the numbered columns above. They hold exactly what was
            ' assigned, and changing a TEATEKIN or KOJOKIN value leaves them as they were.
            Me.columnTEATEKEI = New DataColumn("TEATEKEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATEKEI)
            Me.columnKOJOKEI = New DataColumn("KOJOKEI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJOKEI)
            Me.columnHASUKIN = New DataColumn("HASUKIN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHASUKIN)
            Me.columnKEKKINTAN2 = New DataColumn("KEKKINTAN2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKEKKINTAN2)
            Me.columnFUSYUROTAN2 = New DataColumn("FUSYUROTAN2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYUROTAN2)
            ' HFTIMEOUT2 through KSTIMEOUT2 repeat the HF, HS, KF, KS order at ordinals 139 to
            ' 142, matching the ZANGYO and ZANMONEY groups.
            Me.columnHFTIMEOUT2 = New DataColumn("HFTIMEOUT2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHFTIMEOUT2)
            Me.columnHSTIMEOUT2 = New DataColumn("HSTIMEOUT2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHSTIMEOUT2)
            Me.columnKFTIMEOUT2 = New DataColumn("KFTIMEOUT2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKFTIMEOUT2)
            Me.columnKSTIMEOUT2 = New DataColumn("KSTIMEOUT2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKSTIMEOUT2)
            ' The TUKINKU4_ columns come as two sets of three: TEIKIGAKU1 to 3 at ordinals 143 to
            ' 145 and TUKINHI1 to 3 at 146 to 148. The same index n pairs TEIKIGAKUn with
            ' TUKINHIn, three places apart.
            Me.columnTUKINKU4_TEIKIGAKU1 = New DataColumn("TUKINKU4_TEIKIGAKU1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU4_TEIKIGAKU1)
            Me.columnTUKINKU4_TEIKIGAKU2 = New DataColumn("TUKINKU4_TEIKIGAKU2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU4_TEIKIGAKU2)
            Me.columnTUKINKU4_TEIKIGAKU3 = New DataColumn("TUKINKU4_TEIKIGAKU3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU4_TEIKIGAKU3)
            Me.columnTUKINKU4_TUKINHI1 = New DataColumn("TUKINKU4_TUKINHI1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU4_TUKINHI1)
            Me.columnTUKINKU4_TUKINHI2 = New DataColumn("TUKINKU4_TUKINHI2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU4_TUKINHI2)
            Me.columnTUKINKU4_TUKINHI3 = New DataColumn("TUKINKU4_TUKINHI3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTUKINKU4_TUKINHI3)
            Me.columnSYUKKINTOKI = New DataColumn("SYUKKINTOKI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSYUKKINTOKI)
            Me.columnKOYOTAISYOGAKU = New DataColumn("KOYOTAISYOGAKU", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOTAISYOGAKU)
            Me.columnYUKYU_F = New DataColumn("YUKYU_F", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnYUKYU_F)
            Me.columnHIKAZEI_TEIKI = New DataColumn("HIKAZEI_TEIKI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnHIKAZEI_TEIKI)
            Me.columnKAIGO = New DataColumn("KAIGO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKAIGO)
            ' RowVersion is the only array-typed column and holds a Byte(). It is not in the
            ' non-null list below, so a row can keep DBNull here.
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(Byte()), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            ' LastUpdateUserID and LastUpdateTime take the last two ordinals, 155 and 156.
            ' LastUpdateTime is DateTime, so text that cannot be converted to a date is rejected
            ' at assignment. Both columns may stay DBNull.
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' Only these four columns refuse DBNull. No default value is set, so a row from
            ' NewESKYUYO2Row starts with DBNull in all four, and adding it to Rows before
            ' assigning each of them raises NoNullAllowedException. No primary key or unique
            ' constraint is set in this method, so two rows with the same four values are not
            ' rejected by anything set here.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnTsuki.AllowDBNull = False
            Me.columnKai.AllowDBNull = False
        End Sub
        ''' <summary>
        ''' Returns a detached row with this table's schema. NewRow goes through NewRowFromBuilder,
        ''' so the cast to ESKYUYO2Row holds. The row is not in Rows until the caller adds it, and
        ''' its four non-null columns must be filled first.
        ''' </summary>
        Public Function NewESKYUYO2Row() As ESKYUYO2Row
            Return CType(Me.NewRow, ESKYUYO2Row)
        End Function
        ''' <summary>
        ''' This is the row factory the DataTable base calls when it creates a row, whether through
        ''' NewRow or while loading data. Returning ESKYUYO2Row here is what gives rows of this
        ''' table that type. If it returned a plain DataRow, the casts in NewESKYUYO2Row and
        ''' OnRowChanged would fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ESKYUYO2Row(builder)
        End Function
        ''' <summary>
        ''' Reports the row class to the DataTable base, which uses it when it builds arrays of
        ''' rows, for example the result of Select. It must name the same class that
        ''' NewRowFromBuilder creates.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ESKYUYO2Row)
        End Function
        ''' <summary>
        ''' The base handling runs first, so handlers of the untyped RowChanged event see a change
        ''' before handlers of ESKYUYO2RowChanged. The typed event carries the same row and the same
        ''' DataRowAction, such as Add, Change or Delete.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' ESKYUYO2RowChangedEvent is the hidden field Visual Basic creates for the
            ' ESKYUYO2RowChanged event. Testing it for Nothing skips building the event-args
            ' object when no handler is attached.
            If (Not (Me.ESKYUYO2RowChangedEvent) Is Nothing) Then
                ' The cast of e.Row holds because NewRowFromBuilder makes this table's rows
                ' ESKYUYO2Row instances. The action is passed through unchanged, so a handler can
                ' tell an add from a change or a delete.
                RaiseEvent ESKYUYO2RowChanged(Me, New ESKYUYO2RowChangeEvent(CType(e.Row, ESKYUYO2Row), e.Action))
            End If
        End Sub
    End Class
End Class
