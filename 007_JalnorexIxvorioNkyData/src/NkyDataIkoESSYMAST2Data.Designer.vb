Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESSYMAST2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNENCHO_SYOGAI1 As Global.System.Data.DataColumn
        
        Private columnNENCHO_SYOGAI2 As Global.System.Data.DataColumn
        
        Private columnNENCHO_SYOGAI3 As Global.System.Data.DataColumn
        
        Private columnNENCHO_SYOGAI4 As Global.System.Data.DataColumn
        
        Private columnNENCHO_SYOGAI5 As Global.System.Data.DataColumn
        
        Private columnNENCHO_SYOGAI6 As Global.System.Data.DataColumn
        
        Private columnNENCHO_TENKIYO1 As Global.System.Data.DataColumn
        
        Private columnNENCHO_TENKIYO2 As Global.System.Data.DataColumn
        
        Private columnNENCHO_TENKIYO3 As Global.System.Data.DataColumn
        
        Private columnNENCHO_TENKIYO4 As Global.System.Data.DataColumn
        
        Private columnNENCHO_TENKIYO5 As Global.System.Data.DataColumn
        
        Private columnNENCHO_TENKIYO6 As Global.System.Data.DataColumn
        
        Private columnNENCHO_BIKOU1 As Global.System.Data.DataColumn
        
        Private columnNENCHO_BIKOU2 As Global.System.Data.DataColumn
        
        Private columnNENCHO_BIKOU3 As Global.System.Data.DataColumn
        
        Private columnNENCHO_BIKOU4 As Global.System.Data.DataColumn
        
        Private columnNENCHO_BIKOU5 As Global.System.Data.DataColumn
        
        Private columnNENCHO_BIKOU6 As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_NAME As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_ZOKUGARA As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_ZOKUNAME As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_BURTH As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_BURTHYEAR As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_BURTHMONTH As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_BURTHDAY As Global.System.Data.DataColumn
        
        Private columnHAIGU_NENCHO_NENREI As Global.System.Data.DataColumn
        
        Private columnYUKYU_KOSINYM As Global.System.Data.DataColumn
        
        Private columnYUKYU_GENDO As Global.System.Data.DataColumn
        
        Private columnYUKYU_KOSINMM As Global.System.Data.DataColumn
        
        Private columnYUKYU_MINUSKU As Global.System.Data.DataColumn
        
        Private columnYUKYU_FUYOKU As Global.System.Data.DataColumn
        
        Private columnYUKYU_KASAN As Global.System.Data.DataColumn
        
        Private columnTUKIN_TUKISU1 As Global.System.Data.DataColumn
        
        Private columnTUKIN_TUKISU2 As Global.System.Data.DataColumn
        
        Private columnTUKIN_TUKISU3 As Global.System.Data.DataColumn
        
        Private columnTUKIN_SIKYUTUKI1 As Global.System.Data.DataColumn
        
        Private columnTUKIN_SIKYUTUKI2 As Global.System.Data.DataColumn
        
        Private columnTUKIN_SIKYUTUKI3 As Global.System.Data.DataColumn
        
        Private columnTUKIN_KINGAKU1 As Global.System.Data.DataColumn
        
        Private columnTUKIN_KINGAKU2 As Global.System.Data.DataColumn
        
        Private columnTUKIN_KINGAKU3 As Global.System.Data.DataColumn
        
        Private columnTUKIN_BIKOU1 As Global.System.Data.DataColumn
        
        Private columnTUKIN_BIKOU2 As Global.System.Data.DataColumn
        
        Private columnTUKIN_BIKOU3 As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        Friend ReadOnly Property NENCHO_SYOGAI1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_SYOGAI1
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_SYOGAI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_SYOGAI2
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_SYOGAI3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_SYOGAI3
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_SYOGAI4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_SYOGAI4
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_SYOGAI5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_SYOGAI5
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_SYOGAI6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_SYOGAI6
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_TENKIYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_TENKIYO1
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_TENKIYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_TENKIYO2
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_TENKIYO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_TENKIYO3
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_TENKIYO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_TENKIYO4
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_TENKIYO5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_TENKIYO5
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_TENKIYO6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_TENKIYO6
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_BIKOU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BIKOU1
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_BIKOU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BIKOU2
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_BIKOU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BIKOU3
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_BIKOU4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BIKOU4
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_BIKOU5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BIKOU5
            End Get
        End Property
        
        Friend ReadOnly Property NENCHO_BIKOU6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BIKOU6
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_NAME
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_ZOKUGARAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_ZOKUGARA
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_ZOKUNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_ZOKUNAME
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_BURTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_BURTH
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_BURTHYEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_BURTHYEAR
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_BURTHMONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_BURTHMONTH
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_BURTHDAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_BURTHDAY
            End Get
        End Property
        
        Friend ReadOnly Property HAIGU_NENCHO_NENREIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU_NENCHO_NENREI
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_KOSINYMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KOSINYM
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_GENDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_GENDO
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_KOSINMMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KOSINMM
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_MINUSKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_MINUSKU
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_FUYOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_FUYOKU
            End Get
        End Property
        
        Friend ReadOnly Property YUKYU_KASANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KASAN
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_TUKISU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_TUKISU1
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_TUKISU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_TUKISU2
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_TUKISU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_TUKISU3
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_SIKYUTUKI1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_SIKYUTUKI1
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_SIKYUTUKI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_SIKYUTUKI2
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_SIKYUTUKI3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_SIKYUTUKI3
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_KINGAKU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_KINGAKU1
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_KINGAKU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_KINGAKU2
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_KINGAKU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_KINGAKU3
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_BIKOU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_BIKOU1
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_BIKOU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_BIKOU2
            End Get
        End Property
        
        Friend ReadOnly Property TUKIN_BIKOU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKIN_BIKOU3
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ESSYMAST2Row
            Get
                Return CType(Me.Rows(index),ESSYMAST2Row)
            End Get
        End Property
        
        Public Event ESSYMAST2RowChanged As ESSYMAST2RowChangeEventHandler
        
        Public Event ESSYMAST2RowChanging As ESSYMAST2RowChangeEventHandler
        
        Public Event ESSYMAST2RowDeleted As ESSYMAST2RowChangeEventHandler
        
        Public Event ESSYMAST2RowDeleting As ESSYMAST2RowChangeEventHandler
        
        Public Overloads Sub AddESSYMAST2Row(ByVal row As ESSYMAST2Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddESSYMAST2Row(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal SCODE As String, ByVal SNO As String, ByVal SNAME As String, ByVal FURIGANE As String, ByVal YUKYU_SYUTOKU As String, ByVal YUKYU_CNV_FST_F As String, ByVal DAMY1 As String, ByVal KAIGO_JIKKO_F As String, ByVal SYAHO_JIKKO_F As String, ByVal SYAHO_KENKOKU As String, ByVal SYAHO_KOUSEIKU As String, ByVal SYOKUI As String, ByVal ADRESS1 As String, ByVal ADRESS2 As String, ByVal TEL1 As String, ByVal TEL2 As String, ByVal TEL3 As String, ByVal YOKINKUBUN As String, ByVal SEIKU As String, ByVal BURTH As String, ByVal BURTHYEAR As String, ByVal BURTHMONTH As String, ByVal BURTHDAY As String, ByVal NYUSYA As String, ByVal NYUSYAYEAR As String, ByVal NYUSYAMONTH As String, ByVal NYUSYADAY As String, ByVal TAISYA As String, ByVal TAISYAYEAR As String, ByVal TAISYAMONTH As String, ByVal TAISYADAY As String, ByVal T1 As String, ByVal T2 As String, ByVal BIKOU As String, ByVal DAMY3 As String, ByVal IRAIBUNKC As String, ByVal FURIKOMIBUNKC As String, ByVal FREECODE1 As String, ByVal FREECODE2 As String, ByVal FREECODE3 As String, ByVal FREECODE4 As String, ByVal FREECODE5 As String, ByVal DAMY4 As String, ByVal KOUZANO As String, ByVal DAMY5 As String, ByVal HOKENC As String, ByVal DAMY6 As String, ByVal YAKSHC As String, ByVal TEKIYO1 As String, ByVal TEKIYO2 As String, ByVal NENCHO_NAME1 As String, ByVal NENCHO_NAME2 As String, ByVal NENCHO_NAME3 As String, ByVal NENCHO_NAME4 As String, ByVal NENCHO_NAME5 As String, ByVal NENCHO_NAME6 As String, ByVal NENCHO_ZOKUGARA1 As String, ByVal NENCHO_ZOKUGARA2 As String, ByVal NENCHO_ZOKUGARA3 As String, ByVal NENCHO_ZOKUGARA4 As String, ByVal NENCHO_ZOKUGARA5 As String, ByVal NENCHO_ZOKUGARA6 As String, ByVal NENCHO_ZOKUNAME1 As String, ByVal NENCHO_ZOKUNAME2 As String, ByVal NENCHO_ZOKUNAME3 As String, ByVal NENCHO_ZOKUNAME4 As String, ByVal NENCHO_ZOKUNAME5 As String, ByVal NENCHO_ZOKUNAME6 As String, ByVal DUMMY7 As String, ByVal NENCHO_BURTH1 As String, ByVal NENCHO_BURTH2 As String, ByVal NENCHO_BURTH3 As String, ByVal NENCHO_BURTH4 As String, ByVal NENCHO_BURTH5 As String, ByVal NENCHO_BURTH6 As String, ByVal NENCHO_BURTHYEAR1 As String, ByVal NENCHO_BURTHYEAR2 As String, ByVal NENCHO_BURTHYEAR3 As String, ByVal NENCHO_BURTHYEAR4 As String, ByVal NENCHO_BURTHYEAR5 As String, ByVal NENCHO_BURTHYEAR6 As String, ByVal NENCHO_BURTHMONTH1 As String, ByVal NENCHO_BURTHMONTH2 As String, ByVal NENCHO_BURTHMONTH3 As String, ByVal NENCHO_BURTHMONTH4 As String, ByVal NENCHO_BURTHMONTH5 As String, ByVal NENCHO_BURTHMONTH6 As String, ByVal NENCHO_BURTHDAY1 As String, ByVal NENCHO_BURTHDAY2 As String, ByVal NENCHO_BURTHDAY3 As String, ByVal NENCHO_BURTHDAY4 As String, ByVal NENCHO_BURTHDAY5 As String, ByVal NENCHO_BURTHDAY6 As String, ByVal NENCHO_NENREI1 As String, ByVal NENCHO_NENREI2 As String, ByVal NENCHO_NENREI3 As String, ByVal NENCHO_NENREI4 As String, ByVal NENCHO_NENREI5 As String, ByVal NENCHO_NENREI6 As String, ByVal NENCHO_FUYO1 As String, ByVal NENCHO_FUYO2 As String, ByVal NENCHO_FUYO3 As String, ByVal NENCHO_FUYO4 As String, ByVal NENCHO_FUYO5 As String, ByVal NENCHO_FUYO6 As String, ByVal NENCHO_DOKYO1 As String, ByVal NENCHO_DOKYO2 As String, ByVal NENCHO_DOKYO3 As String, ByVal NENCHO_DOKYO4 As String, ByVal NENCHO_DOKYO5 As String, ByVal NENCHO_DOKYO6 As String, ByVal NENCHO_SYOGAI1 As String, ByVal NENCHO_SYOGAI2 As String, ByVal NENCHO_SYOGAI3 As String, ByVal NENCHO_SYOGAI4 As String, ByVal NENCHO_SYOGAI5 As String, ByVal NENCHO_SYOGAI6 As String, ByVal NENCHO_TENKIYO1 As String, ByVal NENCHO_TENKIYO2 As String, ByVal NENCHO_TENKIYO3 As String, ByVal NENCHO_TENKIYO4 As String, ByVal NENCHO_TENKIYO5 As String, ByVal NENCHO_TENKIYO6 As String, ByVal NENCHO_BIKOU1 As String, ByVal NENCHO_BIKOU2 As String, ByVal NENCHO_BIKOU3 As String, ByVal NENCHO_BIKOU4 As String, ByVal NENCHO_BIKOU5 As String, ByVal NENCHO_BIKOU6 As String, ByVal HAIGU_NENCHO_NAME As String, ByVal HAIGU_NENCHO_ZOKUGARA As String, ByVal HAIGU_NENCHO_ZOKUNAME As String, ByVal HAIGU_NENCHO_BURTH As String, ByVal HAIGU_NENCHO_BURTHYEAR As String, ByVal HAIGU_NENCHO_BURTHMONTH As String, ByVal HAIGU_NENCHO_BURTHDAY As String, ByVal HAIGU_NENCHO_NENREI As String, ByVal YUKYU_KOSINYM As String, ByVal YUKYU_GENDO As String, ByVal YUKYU_KOSINMM As String, ByVal YUKYU_MINUSKU As String, ByVal YUKYU_FUYOKU As String, ByVal YUKYU_KASAN As String, ByVal TUKIN_TUKISU1 As String, ByVal TUKIN_TUKISU2 As String, ByVal TUKIN_TUKISU3 As String, ByVal TUKIN_SIKYUTUKI1 As String, ByVal TUKIN_SIKYUTUKI2 As String, ByVal TUKIN_SIKYUTUKI3 As String, ByVal TUKIN_KINGAKU1 As String, ByVal TUKIN_KINGAKU2 As String, ByVal TUKIN_KINGAKU3 As String, ByVal TUKIN_BIKOU1 As String, ByVal TUKIN_BIKOU2 As String, ByVal TUKIN_BIKOU3 As String, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As ESSYMAST2Row
            Dim rowESSYMAST2Row As ESSYMAST2Row = CType(Me.NewRow,ESSYMAST2Row)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, SCODE, SNO, SNAME, FURIGANE, YUKYU_SYUTOKU, YUKYU_CNV_FST_F, DAMY1, KAIGO_JIKKO_F, SYAHO_JIKKO_F, SYAHO_KENKOKU, SYAHO_KOUSEIKU, SYOKUI, ADRESS1, ADRESS2, TEL1, TEL2, TEL3, YOKINKUBUN, SEIKU, BURTH, BURTHYEAR, BURTHMONTH, BURTHDAY, NYUSYA, NYUSYAYEAR, NYUSYAMONTH, NYUSYADAY, TAISYA, TAISYAYEAR, TAISYAMONTH, TAISYADAY, T1, T2, BIKOU, DAMY3, IRAIBUNKC, FURIKOMIBUNKC, FREECODE1, FREECODE2, FREECODE3, FREECODE4, FREECODE5, DAMY4, KOUZANO, DAMY5, HOKENC, DAMY6, YAKSHC, TEKIYO1, TEKIYO2, NENCHO_NAME1, NENCHO_NAME2, NENCHO_NAME3, NENCHO_NAME4, NENCHO_NAME5, NENCHO_NAME6, NENCHO_ZOKUGARA1, NENCHO_ZOKUGARA2, NENCHO_ZOKUGARA3, NENCHO_ZOKUGARA4, NENCHO_ZOKUGARA5, NENCHO_ZOKUGARA6, NENCHO_ZOKUNAME1, NENCHO_ZOKUNAME2, NENCHO_ZOKUNAME3, NENCHO_ZOKUNAME4, NENCHO_ZOKUNAME5, NENCHO_ZOKUNAME6, DUMMY7, NENCHO_BURTH1, NENCHO_BURTH2, NENCHO_BURTH3, NENCHO_BURTH4, NENCHO_BURTH5, NENCHO_BURTH6, NENCHO_BURTHYEAR1, NENCHO_BURTHYEAR2, NENCHO_BURTHYEAR3, NENCHO_BURTHYEAR4, NENCHO_BURTHYEAR5, NENCHO_BURTHYEAR6, NENCHO_BURTHMONTH1, NENCHO_BURTHMONTH2, NENCHO_BURTHMONTH3, NENCHO_BURTHMONTH4, NENCHO_BURTHMONTH5, NENCHO_BURTHMONTH6, NENCHO_BURTHDAY1, NENCHO_BURTHDAY2, NENCHO_BURTHDAY3, NENCHO_BURTHDAY4, NENCHO_BURTHDAY5, NENCHO_BURTHDAY6, NENCHO_NENREI1, NENCHO_NENREI2, NENCHO_NENREI3, NENCHO_NENREI4, NENCHO_NENREI5, NENCHO_NENREI6, NENCHO_FUYO1, NENCHO_FUYO2, NENCHO_FUYO3, NENCHO_FUYO4, NENCHO_FUYO5, NENCHO_FUYO6, NENCHO_DOKYO1, NENCHO_DOKYO2, NENCHO_DOKYO3, NENCHO_DOKYO4, NENCHO_DOKYO5, NENCHO_DOKYO6, NENCHO_SYOGAI1, NENCHO_SYOGAI2, NENCHO_SYOGAI3, NENCHO_SYOGAI4, NENCHO_SYOGAI5, NENCHO_SYOGAI6, NENCHO_TENKIYO1, NENCHO_TENKIYO2, NENCHO_TENKIYO3, NENCHO_TENKIYO4, NENCHO_TENKIYO5, NENCHO_TENKIYO6, NENCHO_BIKOU1, NENCHO_BIKOU2, NENCHO_BIKOU3, NENCHO_BIKOU4, NENCHO_BIKOU5, NENCHO_BIKOU6, HAIGU_NENCHO_NAME, HAIGU_NENCHO_ZOKUGARA, HAIGU_NENCHO_ZOKUNAME, HAIGU_NENCHO_BURTH, HAIGU_NENCHO_BURTHYEAR, HAIGU_NENCHO_BURTHMONTH, HAIGU_NENCHO_BURTHDAY, HAIGU_NENCHO_NENREI, YUKYU_KOSINYM, YUKYU_GENDO, YUKYU_KOSINMM, YUKYU_MINUSKU, YUKYU_FUYOKU, YUKYU_KASAN, TUKIN_TUKISU1, TUKIN_TUKISU2, TUKIN_TUKISU3, TUKIN_SIKYUTUKI1, TUKIN_SIKYUTUKI2, TUKIN_SIKYUTUKI3, TUKIN_KINGAKU1, TUKIN_KINGAKU2, TUKIN_KINGAKU3, TUKIN_BIKOU1, TUKIN_BIKOU2, TUKIN_BIKOU3, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowESSYMAST2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowESSYMAST2Row)
            Return rowESSYMAST2Row
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESSYMAST2DataTable = CType(MyBase.Clone,ESSYMAST2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESSYMAST2DataTable
        End Function
        
    End Class
    
End Class
