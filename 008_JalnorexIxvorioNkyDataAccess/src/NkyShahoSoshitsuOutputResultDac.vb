' Loads one group of data into a fresh NkyShahoSoshitsuOutputResultData, chosen by actionKbn: the
' Excel output style, the insurance rows for printing, the advisor client info, the office history
' or the insurance history. Each branch creates the matching DAC and passes it to a private
' helper. The helper calls that DAC with the office ID and internal ID from userContext, plus the
' business date as yyyyMMdd where the query takes one. It merges the returned rows into the
' matching data set of the result. Only the chosen group is filled; the other data sets stay
' empty.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
   ''' NKY社保喪失取得結果DAC
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.13")> _
   Public Class NkyShahoSoshitsuOutputResultDac
       Inherits DacBase

#Region "【定数】"

       '--------------------------------------------------
       ' 日付フォーマット
       '--------------------------------------------------
       Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region

#Region "【データ取得】"

       '--------------------------------------------------
       ' 1.データ取得
       ' 
       ' 　[機能]
       '   データ取得
       ' 　 
       ' 　[戻り値]
       '   データセット
       '--------------------------------------------------
       Public Function SelectData( _
           ByVal userContext As NkyUserContextData, _
           ByVal actionKbn As Integer, _
           ByVal commonInfo As NkyCommonSelectCustomInfo, _
           ByVal dteTeishutsuBi As String, _
           ByVal dteShikakuBiFrom As String, _
           ByVal dteShikakuBiTo As String, _
           ByVal sort As Boolean _
           ) As NkyShahoSoshitsuOutputResultData

           Try

               ' A new result object is built on every call, so nothing carries over from an
               ' earlier request.
               Dim resultData As New NkyShahoSoshitsuOutputResultData

               ' Only the values 1 to 5 are handled. Any other actionKbn leaves resultData empty
               ' and returns it without error.
               Select Case actionKbn
                   ' Case 1 reads the output style history as of the business date.
                   Case 1

                       'Excel出力スタイル
                       SelectOutputStyleData(resultData, New NkyOutputStyleHistoryDac, userContext)

                   ' Case 2 is the only branch that uses commonInfo, the submission date, the
                   ' qualification date range and the sort flag.
                   Case 2

                       '任意選択情報
                       SelectShainHokenInfo(resultData, New NkyShahoSoshitsuOutputDac, userContext, commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, sort)

                   ' Case 3 reads advisor client info without a business date.
                   Case 3

                       '顧問先情報
                       SelectCmmKomonsakiInfoData(resultData, New CmmKomonsakiInfoDac, userContext)

                   ' Cases 4 and 5 share SelectDataEachHistory. The target data set is found from
                   ' each DAC's TypeDataSetId, so one helper serves both history kinds.
                   Case 4

                       '事業所
                       SelectDataEachHistory(resultData, New NkyJigyoshoHistoryDac, userContext)

                   Case 5

                       '保険
                       SelectDataEachHistory(resultData, New NkyHokenHistoryDac, userContext)

               End Select

               ' The caller always gets the same object the branches merged into, even when no
               ' branch ran.
               SelectData = resultData

           Catch ex As Exception
               Throw ex
           End Try

       End Function

       '--------------------------------------------------
       ' 1.1.Excel出力スタイル
       '--------------------------------------------------
       Private Function SelectOutputStyleData( _
           ByVal resultData As NkyShahoSoshitsuOutputResultData, _
           ByVal dac As NkyOutputStyleHistoryDac, _
           ByVal userContext As NkyUserContextData) As NkyOutputStyleData

           ' Merge appends the rows to the existing NkyOutputStyleData set. The two omitted
           ' optional arguments keep their defaults.
           resultData.NkyOutputStyleData.Merge(dac.SelectInfo( _
               userContext.JimushoID, _
               userContext.Komonsaki.NaibuID, _
               Format(userContext.GyomuDate, STR_FORMATYMD), , , _
               userContext.SubSystemVersion))

       End Function

       '保険情報
       Private Function SelectShainHokenInfo( _
           ByVal resultData As NkyShahoSoshitsuOutputResultData, _
           ByVal dac As NkyShahoSoshitsuOutputDac, _
           ByVal userContext As NkyUserContextData, _
           ByVal commonInfo As NkyCommonSelectCustomInfo, _
           ByVal dteTeishutsuBi As String, _
           ByVal dteShikakuBiFrom As String, _
           ByVal dteShikakuBiTo As String, _
           ByVal sort As Boolean _
           ) As NkyShahoSoshitsuOutputResultData

           ' A blank date is Nothing, empty or all trailing spaces after NullReplace.NStr and
           ' TrimEnd. Select9 runs when at least one end of the range is filled in. For example,
           ' From "20160401" with To "" still takes this path.
           If Not (String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd) AndAlso String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd)) Then
               resultData.ListDataForPrint.Merge(dac.Select9( _
                   Format(userContext.GyomuDate, STR_FORMATYMD), _
                   userContext.JimushoID, _
                   userContext.Komonsaki.NaibuID, _
                   commonInfo, _
                   dteTeishutsuBi, _
                   dteShikakuBiFrom, _
                   dteShikakuBiTo, _
                   sort))
           End If

           ' This test is the exact negation of the one above, so exactly one of Select9 and
           ' Select12 runs. Both receive the same arguments, including the blank range values.
           If (String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd) AndAlso String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd)) Then
               resultData.ListDataForPrint.Merge(dac.Select12( _
                   Format(userContext.GyomuDate, STR_FORMATYMD), _
                   userContext.JimushoID, _
                   userContext.Komonsaki.NaibuID, _
                   commonInfo, _
                   dteTeishutsuBi, _
                   dteShikakuBiFrom, _
                   dteShikakuBiTo, _
                   sort))
           End If

       End Function

       '顧問先情報
       Private Function SelectCmmKomonsakiInfoData( _
           ByVal resultData As NkyShahoSoshitsuOutputResultData, _
           ByVal dac As CmmKomonsakiInfoDac, _
           ByVal userContext As NkyUserContextData) As NkyOutputStyleData

           ' Unlike the history lookups, no business date is passed here.
           resultData.CmmKomonsakiInfoData.Merge(dac.SelectInfo( _
               userContext.JimushoID, _
               userContext.Komonsaki.NaibuID, , , _
               userContext.SubSystemVersion))

       End Function

       '各種履歴データ取得
       '注:乱用をすると、スループット低下につながりますので十分ご注意ください。
       '　 DBミーティングを通してください。
       Private Sub SelectDataEach( _
           ByVal resultData As NkyShahoSoshitsuOutputResultData, _
           ByVal dac As INkyDac, _
           ByVal userContext As NkyUserContextData)

           ' This helper targets INkyDac, whose SelectInfo takes no date. The data set to fill is
           ' found by the DAC's TypeDataSetId.
           resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                   userContext.JimushoID, _
                   userContext.Komonsaki.NaibuID, , , _
                   userContext.SubSystemVersion))

       End Sub

       '各種履歴データ取得
       Private Sub SelectDataEachHistory( _
           ByVal resultData As NkyShahoSoshitsuOutputResultData, _
           ByVal dac As INkyHistoryDac, _
           ByVal userContext As NkyUserContextData)

           ' The business date, formatted as yyyyMMdd, is the third argument. It lets the history
           ' DAC pick the rows valid on that date.
           resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                   userContext.JimushoID, _
                   userContext.Komonsaki.NaibuID, _
                   Format(userContext.GyomuDate, STR_FORMATYMD), , , _
                   userContext.SubSystemVersion))

       End Sub

#End Region

   End Class
