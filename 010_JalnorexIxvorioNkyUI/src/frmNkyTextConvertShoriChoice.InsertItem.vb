' Builds a new data list from gateway results and provides string-validation helpers. InsertItem
' loads a NkyTextConvertResultData through a gateway and stores it in m_data, then appends one
' header row and nine detail rows to its tables. Each of the Is* helpers reports whether a text
' value can be read as a given type. IsValidTsukinKubunID lazily fills and then reuses the
' m_TsukinKubunData field.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyTextConvertShoriChoice
    Inherits frmNkyOutputBase

#Region "プロパティ"

    ''' <summary>
    ''' Wraps the m_data field so that InsertItem and other members of the class share one result
    ''' set.
    ''' </summary>
    Private Property NkyTextConvertResultData() As NkyTextConvertResultData
        Get
            Return m_data
        End Get
        Set(ByVal value As NkyTextConvertResultData)
            m_data = value
        End Set
    End Property

#End Region

#Region " 汎用処理 "

    ''' <summary>
    ''' データリスト・データリスト明細にテーブルのデータを追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InsertItem()
        Dim bl As NkyTextConvertPickupBusinessLogicGW = Nothing

        Try
            bl = New NkyTextConvertPickupBusinessLogicGW
            ' Replaces any earlier result, so the rows added below go into freshly loaded tables.
            NkyTextConvertResultData = bl.GetData(UserContext)

            Dim newDataListMeisaiNo As Integer

            ' The descending sort puts the highest existing ID first, so row 0 holds the maximum.
            Dim dataListRows As DataRow() = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Select("", "DataListID DESC")
            Dim newDataListID As Integer

            If dataListRows.Length > 0 Then
                ' If the largest DataListID is 7, the new list gets 8. An empty table gives 1.
                newDataListID = CInt(dataListRows(0).Item("DataListID")) + 1
            Else
                newDataListID = 1
            End If

            'データリスト
            Dim dataListAddRow As NkyDataListData.T_NkyDataListRow
            dataListAddRow = NkyTextConvertResultData.NkyDataListData.T_NkyDataList.NewT_NkyDataListRow

            dataListAddRow.JimushoID = UserContext.JimushoID
            dataListAddRow.NaibuID = UserContext.Komonsaki.NaibuID
            dataListAddRow.DataListID = newDataListID
            dataListAddRow.DataListName = "住民税取込（サンプル標準）"

            ' The header row goes in before the details, which reuse newDataListID to point back
            ' at it.
            NkyTextConvertResultData.NkyDataListData.T_NkyDataList.AddT_NkyDataListRow(dataListAddRow)
            'データリスト明細

            newDataListMeisaiNo = 1
            ' The three arrays are read in parallel by index i, so they must keep the same length
            ' and order. Each now has nine entries.
            Dim TempDataKoumokuName As String() = New String() {"社員コード", "社員名",
                                                                "住民税額（６月）",
                                                                "住民税額（７月）",
                                                                "住民税額（８月）",
                                                                "住民税額（９月）",
                                                                "住民税額（１０月）",
                                                                "住民税額（１１月）",
                                                                "住民税額（１２月）"
                                                               }
            Dim TempDataKoumokuKbn As String() = New String() {"01", "01",
                                                              "04", "04", "04", "04", "04", "04", "04"
                                                              }
            Dim TempDataKoumokuID As String() = New String() {"1", "2",
                                                              "13", "14", "15", "16", "17", "18", "19"
                                                             }
            Dim meisaiAddRow As NkyDataListMeisaiData.T_NkyDataListMeisaiRow
            ' This produces detail IDs 1 through 9 in array order, all with DataSubKoumokuID set
            ' to 0.
            For i As Integer = 0 To TempDataKoumokuName.Length - 1
                meisaiAddRow = NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.NewT_NkyDataListMeisaiRow

                meisaiAddRow.JimushoID = UserContext.JimushoID
                meisaiAddRow.NaibuID = UserContext.Komonsaki.NaibuID
                meisaiAddRow.DataListID = newDataListID
                meisaiAddRow.DataListMeisaiID = newDataListMeisaiNo
                newDataListMeisaiNo = newDataListMeisaiNo + 1
                meisaiAddRow.DataKoumokuKbn = TempDataKoumokuKbn(i)
                meisaiAddRow.DataKoumokuID = NullReplace.NInt(TempDataKoumokuID(i))
                meisaiAddRow.DataSubKoumokuID = 0
                meisaiAddRow.DataKoumokuName = TempDataKoumokuName(i)

                NkyTextConvertResultData.NkyDataListMeisaiData.T_NkyDataListMeisai.AddT_NkyDataListMeisaiRow(meisaiAddRow)
            Next
        Finally

            ' Drops the gateway reference whether or not loading or inserting failed.
            bl = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 渡された文字列を整数にキャストできるか返します
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsInteger(ByVal str As String) As Boolean
        Try
            ' Integer.Parse throws on Nothing, empty, non-numeric or out-of-range text, and each
            ' of those cases becomes False.
            Dim temp As Integer = Integer.Parse(str)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 渡された文字列を数値にキャストできるか返します
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsDecimal(ByVal str As String, ByVal precision As Integer, ByVal scale As Integer) As Boolean
        Try
            Dim temp As Decimal = Decimal.Parse(str)
            ' With precision 5 and scale 2, "123.45" splits into "123" and "45", and both fit.
            ' "1234.5" fails because its 4 integer digits exceed 5 - 2 = 3.
            Dim valueParts As String() = temp.ToString.Split("."c)

            If valueParts(0).Length > (precision - scale) Then
                Return False
            End If
            ' A value with no fractional part yields a single element, so only the integer-digit
            ' check applies to it.
            If valueParts.Length = 2 Then
                If valueParts(1).Length > scale Then
                    Return False
                End If
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 渡された文字列を日付型にキャストできるか返します
    ''' 日付型に変換できる場合、yyyy-MM-dd HH:mm:ss.fffでフォーマットされた値を返します
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsDateTime(ByRef str As String) As Boolean
        Try
            ' Because str is ByRef, the caller's string is rewritten only after a successful
            ' parse. On failure it keeps its original text.
            str = Date.Parse(str).ToString("yyyy-MM-dd HH:mm:ss.fff")
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 渡された文字列を真偽値にキャストできるか返します
    ''' </summary>
    ''' <param name="csvValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsBoolean(ByVal csvValue As String) As Boolean
        ' Only the exact strings "0" and "1" pass. "true" or " 1" return False.
        Return New String() {"0", "1"}.Contains(csvValue)
    End Function

    ''' <summary>
    ''' 渡された文字列が通勤区分マスタの通勤区分IDにキャストできるか返します
    ''' </summary>
    ''' <param name="csvValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsValidTsukinKubunID(ByVal csvValue As String) As Boolean
        ' The master data is fetched once per instance and reused on every later call.
        If m_TsukinKubunData Is Nothing Then
            m_TsukinKubunData = (New NkyTextConvertShoriChoiceBusinessLogicGW).GetTsukinKubunData(UserContext)
        End If

        ' Each ID is turned into text and compared exactly, so "01" does not match an ID of 1.
        Return (From mstRow In m_TsukinKubunData.M_NkyTsukinKbn _
                Where mstRow.Field(Of Int32)("TsukinKbnID").ToString.Equals(csvValue)).Any()
    End Function
#End Region

End Class
