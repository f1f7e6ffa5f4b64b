Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyShotokuKakudaiOutputMeisaiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnShainNameFurigana = New Global.System.Data.DataColumn("ShainNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainNameFurigana)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnRodoHokenYakushokuKbn = New Global.System.Data.DataColumn("RodoHokenYakushokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRodoHokenYakushokuKbn)
            Me.columnNyushaYmd = New Global.System.Data.DataColumn("NyushaYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNyushaYmd)
            Me.columnTaishokuYmd = New Global.System.Data.DataColumn("TaishokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuYmd)
            Me.columnKyuyoShikyu1 = New Global.System.Data.DataColumn("KyuyoShikyu1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu1)
            Me.columnKyuyoShikyu2 = New Global.System.Data.DataColumn("KyuyoShikyu2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu2)
            Me.columnKyuyoShikyu3 = New Global.System.Data.DataColumn("KyuyoShikyu3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu3)
            Me.columnKyuyoShikyu4 = New Global.System.Data.DataColumn("KyuyoShikyu4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu4)
            Me.columnKyuyoShikyu5 = New Global.System.Data.DataColumn("KyuyoShikyu5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu5)
            Me.columnKyuyoShikyu6 = New Global.System.Data.DataColumn("KyuyoShikyu6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu6)
            Me.columnKyuyoShikyu7 = New Global.System.Data.DataColumn("KyuyoShikyu7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu7)
            Me.columnKyuyoShikyu8 = New Global.System.Data.DataColumn("KyuyoShikyu8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu8)
            Me.columnKyuyoShikyu9 = New Global.System.Data.DataColumn("KyuyoShikyu9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu9)
            Me.columnKyuyoShikyu10 = New Global.System.Data.DataColumn("KyuyoShikyu10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu10)
            Me.columnKyuyoShikyu11 = New Global.System.Data.DataColumn("KyuyoShikyu11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu11)
            Me.columnKyuyoShikyu12 = New Global.System.Data.DataColumn("KyuyoShikyu12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu12)
            Me.columnShoyoShikyu1 = New Global.System.Data.DataColumn("ShoyoShikyu1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu1)
            Me.columnShoyoShikyu2 = New Global.System.Data.DataColumn("ShoyoShikyu2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu2)
            Me.columnShoyoShikyu3 = New Global.System.Data.DataColumn("ShoyoShikyu3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu3)
            Me.columnShoyoShikyu4 = New Global.System.Data.DataColumn("ShoyoShikyu4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu4)
            Me.columnShoyoShikyu5 = New Global.System.Data.DataColumn("ShoyoShikyu5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu5)
            Me.columnShoyoShikyu6 = New Global.System.Data.DataColumn("ShoyoShikyu6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu6)
            Me.columnShoyoShikyu7 = New Global.System.Data.DataColumn("ShoyoShikyu7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu7)
            Me.columnShoyoShikyu8 = New Global.System.Data.DataColumn("ShoyoShikyu8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu8)
            Me.columnShoyoShikyu9 = New Global.System.Data.DataColumn("ShoyoShikyu9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu9)
            Me.columnShoyoShikyu10 = New Global.System.Data.DataColumn("ShoyoShikyu10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu10)
            Me.columnShoyoShikyu11 = New Global.System.Data.DataColumn("ShoyoShikyu11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu11)
            Me.columnShoyoShikyu12 = New Global.System.Data.DataColumn("ShoyoShikyu12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu12)
            Me.columnZennenShainCode = New Global.System.Data.DataColumn("ZennenShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZennenShainCode)
            Me.columnKyuyoShikyuHikazei1 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei1)
            Me.columnKyuyoShikyuHikazei2 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei2)
            Me.columnKyuyoShikyuHikazei3 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei3)
            Me.columnKyuyoShikyuHikazei4 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei4)
            Me.columnKyuyoShikyuHikazei5 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei5)
            Me.columnKyuyoShikyuHikazei6 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei6)
            Me.columnKyuyoShikyuHikazei7 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei7)
            Me.columnKyuyoShikyuHikazei8 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei8)
            Me.columnKyuyoShikyuHikazei9 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei9)
            Me.columnKyuyoShikyuHikazei10 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei10)
            Me.columnKyuyoShikyuHikazei11 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei11)
            Me.columnKyuyoShikyuHikazei12 = New Global.System.Data.DataColumn("KyuyoShikyuHikazei12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuHikazei12)
            Me.columnShoyoShikyuHikazei1 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei1)
            Me.columnShoyoShikyuHikazei2 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei2)
            Me.columnShoyoShikyuHikazei3 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei3)
            Me.columnShoyoShikyuHikazei4 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei4)
            Me.columnShoyoShikyuHikazei5 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei5)
            Me.columnShoyoShikyuHikazei6 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei6)
            Me.columnShoyoShikyuHikazei7 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei7)
            Me.columnShoyoShikyuHikazei8 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei8)
            Me.columnShoyoShikyuHikazei9 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei9)
            Me.columnShoyoShikyuHikazei10 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei10)
            Me.columnShoyoShikyuHikazei11 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei11)
            Me.columnShoyoShikyuHikazei12 = New Global.System.Data.DataColumn("ShoyoShikyuHikazei12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuHikazei12)
            Me.columnKyuyoShikyuKazei1 = New Global.System.Data.DataColumn("KyuyoShikyuKazei1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei1)
            Me.columnKyuyoShikyuKazei2 = New Global.System.Data.DataColumn("KyuyoShikyuKazei2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei2)
            Me.columnKyuyoShikyuKazei3 = New Global.System.Data.DataColumn("KyuyoShikyuKazei3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei3)
            Me.columnKyuyoShikyuKazei4 = New Global.System.Data.DataColumn("KyuyoShikyuKazei4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei4)
            Me.columnKyuyoShikyuKazei5 = New Global.System.Data.DataColumn("KyuyoShikyuKazei5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei5)
            Me.columnKyuyoShikyuKazei6 = New Global.System.Data.DataColumn("KyuyoShikyuKazei6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei6)
            Me.columnKyuyoShikyuKazei7 = New Global.System.Data.DataColumn("KyuyoShikyuKazei7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei7)
            Me.columnKyuyoShikyuKazei8 = New Global.System.Data.DataColumn("KyuyoShikyuKazei8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei8)
            Me.columnKyuyoShikyuKazei9 = New Global.System.Data.DataColumn("KyuyoShikyuKazei9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei9)
            Me.columnKyuyoShikyuKazei10 = New Global.System.Data.DataColumn("KyuyoShikyuKazei10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei10)
            Me.columnKyuyoShikyuKazei11 = New Global.System.Data.DataColumn("KyuyoShikyuKazei11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei11)
            Me.columnKyuyoShikyuKazei12 = New Global.System.Data.DataColumn("KyuyoShikyuKazei12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuKazei12)
            Me.columnShoyoShikyuKazei1 = New Global.System.Data.DataColumn("ShoyoShikyuKazei1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei1)
            Me.columnShoyoShikyuKazei2 = New Global.System.Data.DataColumn("ShoyoShikyuKazei2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei2)
            Me.columnShoyoShikyuKazei3 = New Global.System.Data.DataColumn("ShoyoShikyuKazei3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei3)
            Me.columnShoyoShikyuKazei4 = New Global.System.Data.DataColumn("ShoyoShikyuKazei4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei4)
            Me.columnShoyoShikyuKazei5 = New Global.System.Data.DataColumn("ShoyoShikyuKazei5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei5)
            Me.columnShoyoShikyuKazei6 = New Global.System.Data.DataColumn("ShoyoShikyuKazei6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei6)
            Me.columnShoyoShikyuKazei7 = New Global.System.Data.DataColumn("ShoyoShikyuKazei7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei7)
            Me.columnShoyoShikyuKazei8 = New Global.System.Data.DataColumn("ShoyoShikyuKazei8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei8)
            Me.columnShoyoShikyuKazei9 = New Global.System.Data.DataColumn("ShoyoShikyuKazei9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei9)
            Me.columnShoyoShikyuKazei10 = New Global.System.Data.DataColumn("ShoyoShikyuKazei10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei10)
            Me.columnShoyoShikyuKazei11 = New Global.System.Data.DataColumn("ShoyoShikyuKazei11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei11)
            Me.columnShoyoShikyuKazei12 = New Global.System.Data.DataColumn("ShoyoShikyuKazei12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuKazei12)
            Me.columnKyuyoShikyubi1 = New Global.System.Data.DataColumn("KyuyoShikyubi1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi1)
            Me.columnKyuyoShikyubi2 = New Global.System.Data.DataColumn("KyuyoShikyubi2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi2)
            Me.columnKyuyoShikyubi3 = New Global.System.Data.DataColumn("KyuyoShikyubi3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi3)
            Me.columnKyuyoShikyubi4 = New Global.System.Data.DataColumn("KyuyoShikyubi4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi4)
            Me.columnKyuyoShikyubi5 = New Global.System.Data.DataColumn("KyuyoShikyubi5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi5)
            Me.columnKyuyoShikyubi6 = New Global.System.Data.DataColumn("KyuyoShikyubi6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi6)
            Me.columnKyuyoShikyubi7 = New Global.System.Data.DataColumn("KyuyoShikyubi7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi7)
            Me.columnKyuyoShikyubi8 = New Global.System.Data.DataColumn("KyuyoShikyubi8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi8)
            Me.columnKyuyoShikyubi9 = New Global.System.Data.DataColumn("KyuyoShikyubi9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi9)
            Me.columnKyuyoShikyubi10 = New Global.System.Data.DataColumn("KyuyoShikyubi10", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi10)
            Me.columnKyuyoShikyubi11 = New Global.System.Data.DataColumn("KyuyoShikyubi11", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi11)
            Me.columnKyuyoShikyubi12 = New Global.System.Data.DataColumn("KyuyoShikyubi12", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyubi12)
            Me.columnShoyoShikyubi1 = New Global.System.Data.DataColumn("ShoyoShikyubi1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi1)
            Me.columnShoyoShikyubi2 = New Global.System.Data.DataColumn("ShoyoShikyubi2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi2)
            Me.columnShoyoShikyubi3 = New Global.System.Data.DataColumn("ShoyoShikyubi3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi3)
            Me.columnShoyoShikyubi4 = New Global.System.Data.DataColumn("ShoyoShikyubi4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi4)
            Me.columnShoyoShikyubi5 = New Global.System.Data.DataColumn("ShoyoShikyubi5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi5)
            Me.columnShoyoShikyubi6 = New Global.System.Data.DataColumn("ShoyoShikyubi6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi6)
            Me.columnShoyoShikyubi7 = New Global.System.Data.DataColumn("ShoyoShikyubi7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi7)
            Me.columnShoyoShikyubi8 = New Global.System.Data.DataColumn("ShoyoShikyubi8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi8)
            Me.columnShoyoShikyubi9 = New Global.System.Data.DataColumn("ShoyoShikyubi9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi9)
            Me.columnShoyoShikyubi10 = New Global.System.Data.DataColumn("ShoyoShikyubi10", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi10)
            Me.columnShoyoShikyubi11 = New Global.System.Data.DataColumn("ShoyoShikyubi11", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi11)
            Me.columnShoyoShikyubi12 = New Global.System.Data.DataColumn("ShoyoShikyubi12", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyubi12)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnKanriID}, true))
            Me.columnKanriID.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewC_NkyShotokuKakudaiOutputMeisaiRow() As C_NkyShotokuKakudaiOutputMeisaiRow
            Return CType(Me.NewRow,C_NkyShotokuKakudaiOutputMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyShotokuKakudaiOutputMeisaiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyShotokuKakudaiOutputMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NkyShotokuKakudaiOutputMeisaiRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NkyShotokuKakudaiOutputMeisaiRowChanged(Me, New C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent(CType(e.Row,C_NkyShotokuKakudaiOutputMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NkyShotokuKakudaiOutputMeisaiRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NkyShotokuKakudaiOutputMeisaiRowChanging(Me, New C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent(CType(e.Row,C_NkyShotokuKakudaiOutputMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NkyShotokuKakudaiOutputMeisaiRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NkyShotokuKakudaiOutputMeisaiRowDeleted(Me, New C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent(CType(e.Row,C_NkyShotokuKakudaiOutputMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NkyShotokuKakudaiOutputMeisaiRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NkyShotokuKakudaiOutputMeisaiRowDeleting(Me, New C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent(CType(e.Row,C_NkyShotokuKakudaiOutputMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveC_NkyShotokuKakudaiOutputMeisaiRow(ByVal row As C_NkyShotokuKakudaiOutputMeisaiRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
