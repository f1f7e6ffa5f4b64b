' Sits between callers and the data access classes for a feature that exports selected items as
' CSV text. Most methods are thin wrappers: each creates a fresh data access object for one call,
' then returns its result set or Integer count. The heavier work rewrites the output DataTable in
' place. SetCodeToValue turns stored codes into display labels, and OutputDataRemoveSpace strips
' spaces from a few text items. Both locate each selected item's column as DataListMeisaiID - 1
' plus a running offset that GetItemCount grows, and GetItemsCount totals the same column widths.
' GetCSVHeader builds the header block, and UpdateMyNumberResetFlg runs a reset inside its own
' connection and transaction.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' テキスト変換処理（選択）ビジネスロジック処理です.
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.1")> _
Public Class NkyTextConvertShoriChoiceBusinessLogic
    Inherits BusinessLogicBase

#Region " データ取得処理 "

    ''' <summary>
    ''' テキスト表示用データを取得します.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>テキスト表示用データのResultData型</returns>
    ''' <remarks></remarks>
    Public Function GetInitData(ByVal userContext As Data.NkyUserContextData) As Data.NkyTextConvertShoriChoiceResultData

        ' A new NkyTextConvertShoriChoiceResultDac is created for this single call, and
        ' SelectInitData's result is returned as is. Nothing is cached on the business logic
        ' object, so every call goes through a newly constructed data access object.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceResultDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceResultDac()

            Return dac.SelectInitData(userContext)
        Finally
            ' Setting dac to Nothing only drops the local reference; the data access object is not
            ' disposed here. Every data access wrapper in this class repeats this same Try/Finally
            ' shape.
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 帳票パラメタを取得します.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <returns>テキスト変換処理（選択）データのResultData型</returns>
    ''' <remarks></remarks>
    Public Function GetItem(ByVal userContext As Data.NkyUserContextData, _
                            ByVal params As Data.NkyTextConvertShoriChoiceParamData) As Data.NkyTextConvertShoriChoiceResultData

        ' Same per-call pattern as GetInitData. params is handed to SelectItem unchanged, so any
        ' selection logic based on it sits in the data access class rather than here.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceResultDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceResultDac()

            Return dac.SelectItem(userContext, params)
        Finally
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 指定されたデータを取得します.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <returns>テキスト変換処理（選択）データのResultData型</returns>
    ''' <remarks></remarks>
    Public Function GetOutput(ByVal userContext As Data.NkyUserContextData, _
                              ByVal params As Data.NkyTextConvertShoriChoiceParamData, _
                              ByVal items As Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable) As Data.NkyTextConvertShoriChoiceResultData
        ' Both params and the selected item table are forwarded unchanged to SelectOutput on a
        ' fresh data access object. The items table here has the same type that SetCodeToValue and
        ' OutputDataRemoveSpace iterate when they work out column positions.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceResultDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceResultDac()

            Return dac.SelectOutput(userContext, params, items)
        Finally
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 選択項目設定されたコードを値に変換します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <param name="items">選択された項目コード</param>
    ''' <param name="datas">テキスト変換処理（選択）データセット</param>
    ''' <remarks></remarks>
    Public Sub SetCodeToValue(ByVal userContext As Data.NkyUserContextData, _
                               ByVal params As Data.NkyTextConvertShoriChoiceParamData, _
                               ByVal items As Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable, _
                               ByVal datas As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceDataTable)

        ' Rewrites datas in place and returns nothing. For each item in items, in table order, it
        ' finds that item's column and replaces each non-null cell's stored code with a label from
        ' the matching table. The Try has a Finally but no Catch. An out-of-range column index or
        ' a failing cell assignment therefore propagates to the caller, leaving datas converted up
        ' to the point of failure.
        Try
            ' nSai is the running count of extra columns that earlier items add beyond their first
            ' column; an item's first column is DataListMeisaiID - 1 + nSai. Example: the first
            ' item starts with 3, its DataListMeisaiID is 1, and the months run 4 to 6.
            ' GetItemCount gives 2, so the item covers columns 0 to 2 and nSai becomes 2. A
            ' following item with DataListMeisaiID 2 then lands on column 2 - 1 + 2 = 3.
            Dim nSai As Integer = 0
            ' nRowCount holds the current item's extra column count, the same value added to nSai
            ' at the end of the loop. Only the 30 and 40 cases read it, as the upper bound of
            ' their inner loop over the item's columns.
            Dim nRowCount As Integer = 0

            For Each dataItemsRow As Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow In items
                ' Only the first character of DataKoumokuKbn decides the width. 3 uses the month
                ' range, 4 uses the round range, and any other character gives zero extra columns.
                ' A DataKoumokuKbn with no characters makes Substring throw before any conversion
                ' for that item.
                nRowCount = GetItemCount(userContext, params, dataItemsRow.DataKoumokuKbn.Substring(0, 1))
                ' The key joins category, item ID and sub item ID with dots. For example,
                ' DataKoumokuKbn 02, DataKoumokuID 31 and DataSubKoumokuID 3 give 02.31.3. The
                ' match is a plain string comparison, so the category must keep its leading zero
                ' exactly as listed. A key that matches no case leaves its column as fetched, but
                ' nSai is still advanced below.
                Select Case dataItemsRow.DataKoumokuKbn & "." & dataItemsRow.DataKoumokuID & "." & dataItemsRow.DataSubKoumokuID
                    ' Codes 0 and 1 map to the two labels; any other non-null value is blanked.
                    Case "01.5.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            ' DBNull cells are skipped and stay DBNull, so only stored values are
                            ' translated. Every case below opens with this same guard, using the
                            ' same column formula.
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                ' The cell value is read through NullReplace.NStr and compared as
                                ' a string against the code literals, so the codes here are text
                                ' such as 0 and 1.
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "男"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "女"
                                    Case Else
                                        ' Unrecognised codes are overwritten with String.Empty
                                        ' rather than kept. After conversion, a cell in a mapped
                                        ' column holds a label, an empty string or DBNull; the
                                        ' 05.14 group is the one exception.
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If

                        Next
                    ' This table starts at code 1. A stored 0, like any code outside 1 to 3, falls
                    ' to Case Else and becomes an empty string.
                    Case "01.22.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "振込"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "現金"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "その他"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Four codes, 1 to 4, each have a label; 0 and anything above 4 are blanked.
                    Case "01.24.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "在職"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "休職（給与なし）"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "退職"
                                    Case "4"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "未就業"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Three codes, 0 to 2. The same three labels reappear as the first three
                    ' entries of the 02.18.0 and 02.35 tables, which also add code 3.
                    Case "02.4.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "障害者"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "特別障害者"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' This is the only table whose labels depend on context rather than on the key
                    ' alone.
                    Case "02.6.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                ' The choice depends on the year of Komonsaki.FromJigyoNendo
                                ' compared with the year literal. At or after that year, the
                                ' five-label table applies: codes 2 and 3 are relabelled and a
                                ' code 4 is added. Before it, the four-label table below applies,
                                ' and a stored 4 falls to Case Else and is blanked. The test reads
                                ' only the context, so every row in one call uses the same table.
                                If 2020 <= userContext.Komonsaki.FromJigyoNendo.Year Then
                                    Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                        Case "0"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                        Case "1"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "寡婦"
                                        Case "2"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "ひとり親（旧特別寡婦）"
                                        Case "3"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "ひとり親（旧寡夫）"
                                        Case "4"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "ひとり親"
                                        Case Else
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                    End Select
                                Else
                                    ' This older table keeps codes 0 to 3 with their earlier
                                    ' labels. It shares the 0 and 1 labels with the table above.
                                    Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                        Case "0"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                        Case "1"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "寡婦"
                                        Case "2"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "特別寡婦"
                                        Case "3"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "寡夫"
                                        Case Else
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                    End Select
                                End If
                            End If
                        Next
                    ' A two-code table, 0 and 1. 02.16.0 below shares both labels and adds a third
                    ' code.
                    Case "02.8.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当する"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Codes 0 and 1 map to the two labels; other non-null values are blanked.
                    Case "02.10.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "無し"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "有り"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Two codes, 0 and 1; other values become an empty string.
                    Case "02.14.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "控除対象外"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "控除対象"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Code 2 adds a third label beyond the two shared with 02.8.0; codes above 2
                    ' are blanked.
                    Case "02.16.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当する"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "自動判断"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Four codes, 0 to 3. The 02.35 group below uses an identical table, but it is
                    ' kept as a separate case, so editing one leaves the other unchanged.
                    Case "02.18.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "障害者"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "特別障害者"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "同居特別障害者"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Ten sub item IDs share one six-code table, 0 to 5. Each sub item arrives as
                    ' its own row in items with its own DataListMeisaiID, so each one is converted
                    ' in its own column during its own pass of the outer loop.
                    Case "02.31.1", _
                         "02.31.2", _
                         "02.31.3", _
                         "02.31.4", _
                         "02.31.5", _
                         "02.31.6", _
                         "02.31.7", _
                         "02.31.8", _
                         "02.31.9", _
                         "02.31.10"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "自動判断"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "一般"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "特定"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "老人"
                                    Case "4"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "年少"
                                    Case "5"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "申告対象外"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' The ten 02.33 sub items share a four-code table, 0 to 3; other values are
                    ' blanked.
                    Case "02.33.1", _
                         "02.33.2", _
                         "02.33.3", _
                         "02.33.4", _
                         "02.33.5", _
                         "02.33.6", _
                         "02.33.7", _
                         "02.33.8", _
                         "02.33.9", _
                         "02.33.10"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当なし"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "同居老人（老親等）"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "同居老人（老親等以外）"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "別居老人"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Same labels and codes as 02.18.0, applied to each of the ten 02.35 sub items
                    ' in its own column.
                    Case "02.35.1", _
                         "02.35.2", _
                         "02.35.3", _
                         "02.35.4", _
                         "02.35.5", _
                         "02.35.6", _
                         "02.35.7", _
                         "02.35.8", _
                         "02.35.9", _
                         "02.35.10"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "障害者"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "特別障害者"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "同居特別障害者"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' These four keys have different item and sub item IDs but share one two-label
                    ' table. Adding a key to this list applies those labels to that item's column
                    ' as well.
                    Case "03.8.1", _
                         "03.21.3", _
                         "03.32.4", _
                         "03.40.5"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当する"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Five keys share a table that starts at code 1, so a stored 0 is blanked
                    ' along with any code above 3.
                    Case "03.10.1", _
                         "03.16.2", _
                         "03.23.3", _
                         "03.34.4", _
                         "03.42.5"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "取得"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "免除"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "喪失"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' 03.27.0 and the 03.48.0 case below use the same two labels as the 03.8.1
                    ' group. They are separate cases, so changing one table does not change the
                    ' others.
                    Case "03.27.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当する"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Same two-code table as 03.27.0.
                    Case "03.48.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "該当する"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Codes 1 to 3 carry the same labels as the 30.6.0 and 40.6.0 tables; this
                    ' table adds a code 0 label that those tables lack.
                    Case "03.51.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "役職情報に従う"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "役員"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "社員"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "臨時員"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Three codes, 0 to 2; anything else is blanked.
                    Case "04.2.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "適用しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "甲欄"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "乙欄"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Two codes, 0 and 1; other values become an empty string.
                    Case "04.7.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "普通"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "特別"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Two codes, 0 and 1. The same label for 1 is used for code 1 of the 12, 13
                    ' and 14 groups.
                    Case "05.5.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "固定"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "変動"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Five sub items share a two-code table that behaves differently from all the
                    ' other tables in this method.
                    Case "05.14.1", _
                         "05.14.2", _
                         "05.14.3", _
                         "05.14.4", _
                         "05.14.5"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                ' This Select has no Case Else. A non-null value other than 0 or 1
                                ' is left as fetched instead of being blanked, so these columns
                                ' can still hold raw codes after conversion.
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "別支給"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "給与による支給"
                                End Select
                            End If
                        Next
                    ' Codes 1, 2 and 4 have labels. Code 3, code 0 and anything else fall to Case
                    ' Else and are blanked.
                    Case "06.10.1", _
                         "06.10.2", _
                         "06.10.3", _
                         "06.10.4"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "普通"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "当座"
                                    Case "4"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "貯蓄"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Two codes, 0 and 1. The 07.12.0 case below repeats the identical table as a
                    ' separate case.
                    Case "07.2.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "有休なし"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "有休あり"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Two codes, 0 and 1; other values become an empty string.
                    Case "07.7.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "マイナス残しない"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "マイナス残する"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Two codes, 0 and 1; other values become an empty string.
                    Case "07.10.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "振替なし"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "振替あり"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Identical table to 07.2.0, kept as its own case.
                    Case "07.12.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "0"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "有休なし"
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "有休あり"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Fifty keys, each with sub item ID 3, share one table with codes 1 and 2.
                    ' Twenty come from category 12 and thirty from category 14. Their categories
                    ' start with 1, so each item occupies a single column and adds nothing to
                    ' nSai.
                    Case "12.1.3", _
                         "12.2.3", _
                         "12.3.3", _
                         "12.4.3", _
                         "12.5.3", _
                         "12.6.3", _
                         "12.7.3", _
                         "12.8.3", _
                         "12.9.3", _
                         "12.10.3", _
                         "12.11.3", _
                         "12.12.3", _
                         "12.13.3", _
                         "12.14.3", _
                         "12.15.3", _
                         "12.16.3", _
                         "12.17.3", _
                         "12.18.3", _
                         "12.19.3", _
                         "12.20.3", _
                         "14.1.3", _
                         "14.2.3", _
                         "14.3.3", _
                         "14.4.3", _
                         "14.5.3", _
                         "14.6.3", _
                         "14.7.3", _
                         "14.8.3", _
                         "14.9.3", _
                         "14.10.3", _
                         "14.11.3", _
                         "14.12.3", _
                         "14.13.3", _
                         "14.14.3", _
                         "14.15.3", _
                         "14.16.3", _
                         "14.17.3", _
                         "14.18.3", _
                         "14.19.3", _
                         "14.20.3", _
                         "14.21.3", _
                         "14.22.3", _
                         "14.23.3", _
                         "14.24.3", _
                         "14.25.3", _
                         "14.26.3", _
                         "14.27.3", _
                         "14.28.3", _
                         "14.29.3", _
                         "14.30.3"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "固定"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "式"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' The 13 group matches the 12 and 14 table and adds code 3; other values are
                    ' blanked.
                    Case "13.1.3", _
                         "13.2.3", _
                         "13.3.3", _
                         "13.4.3", _
                         "13.5.3", _
                         "13.6.3", _
                         "13.7.3", _
                         "13.8.3", _
                         "13.9.3", _
                         "13.10.3", _
                         "13.11.3", _
                         "13.12.3", _
                         "13.13.3", _
                         "13.14.3", _
                         "13.15.3", _
                         "13.16.3", _
                         "13.17.3", _
                         "13.18.3", _
                         "13.19.3", _
                         "13.20.3", _
                         "13.21.3", _
                         "13.22.3", _
                         "13.23.3", _
                         "13.24.3", _
                         "13.25.3", _
                         "13.26.3", _
                         "13.27.3", _
                         "13.28.3", _
                         "13.29.3", _
                         "13.30.3"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai))
                                    Case "1"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "固定"
                                    Case "2"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "式"
                                    Case "3"
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = "表"
                                    Case Else
                                        drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = String.Empty
                                End Select
                            End If
                        Next
                    ' Categories 30 and 40 start with 3 and 4. These are the only items that span
                    ' several columns, one per month or per round in the requested range, so their
                    ' cases convert every column of the item.
                    Case "30.4.0", _
                         "40.4.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            ' The loop runs from 0 to nRowCount, which covers nRowCount + 1 cells.
                            ' With months 4 to 6, nRowCount is 2, so the start column and the next
                            ' two are converted. If From is greater than To, nRowCount is negative
                            ' and the body never runs; nSai below then changes by that same
                            ' negative amount.
                            For i As Integer = 0 To nRowCount
                                If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) IsNot DBNull.Value Then
                                    Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i))
                                        Case "0"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "被保険者ではない"
                                        Case "1"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "被保険者"
                                        Case Else
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = String.Empty
                                    End Select
                                End If
                            Next
                        Next
                    ' Same multi-column walk as the 30.4.0 case, with a table that starts at code
                    ' 1, so a stored 0 is blanked.
                    Case "30.6.0", _
                         "40.6.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            For i As Integer = 0 To nRowCount
                                If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) IsNot DBNull.Value Then
                                    Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i))
                                        Case "1"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "役員"
                                        Case "2"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "社員"
                                        Case "3"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "臨時員"
                                        Case Else
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = String.Empty
                                    End Select
                                End If
                            Next
                        Next
                    ' Same multi-column walk, with a two-code table, 0 and 1.
                    Case "30.8.0", _
                         "40.8.0"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            For i As Integer = 0 To nRowCount
                                If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) IsNot DBNull.Value Then
                                    Select Case NullReplace.NStr(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i))
                                        Case "0"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "非対象者"
                                        Case "1"
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = "対象者"
                                        Case Else
                                            drRow(dataItemsRow.DataListMeisaiID - 1 + nSai + i) = String.Empty
                                    End Select
                                End If
                            Next
                        Next
                End Select

                ' nSai is advanced only after the Select, so the current item is converted using
                ' the offset from earlier items alone. GetItemCount is called again with the same
                ' arguments and returns the same value already held in nRowCount.
                nSai += GetItemCount(userContext, params, dataItemsRow.DataKoumokuKbn.Substring(0, 1))
            Next
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' CSVのヘッダーを作成します.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <param name="ds">取得データ</param>
    ''' <returns>CSVヘッダー</returns>
    ''' <remarks></remarks>
    Public Function GetCSVHeader(ByVal userContext As Data.NkyUserContextData, _
                                 ByVal params As Data.NkyTextConvertShoriChoiceParamData, _
                                 ByVal ds As Data.NkyTextConvertShoriChoiceData) As String

        ' HeaderList(4) declares five elements, indexes 0 to 4, one for each header field written
        ' on the first line.
        Dim HeaderList(4) As String
        Dim sb As System.Text.StringBuilder

        Try
            sb = New System.Text.StringBuilder

            ' The first line carries KomonsakiID and Name from the context, then DataListName from
            ' params, then the two range labels.
            HeaderList(0) = userContext.Komonsaki.KomonsakiID
            HeaderList(1) = userContext.Komonsaki.Name
            HeaderList(2) = params.DataListName
            ' Example: KyuyoMonthFrom 4 and KyuyoMonthTo 6 put 4 and 6 into the month label. The
            ' ranges are printed as given, with no check that From does not exceed To; the round
            ' label below is built the same way.
            HeaderList(3) = String.Format("給与月：{0}月～{1}月", params.KyuyoMonthFrom, params.KyuyoMonthTo)
            HeaderList(4) = String.Format("賞与回：{0}回～{1}回", params.ShoyoKaiFrom, params.ShoyoKaiTo)

            ' Only fields that contain a comma are wrapped in double quotes, so each field reads
            ' as a single CSV value and the first line splits into five fields.
            For i As Integer = 0 To HeaderList.Length - 1
                If HeaderList(i).IndexOf(",") >= 0 Then
                    HeaderList(i) = String.Format("""{0}""", HeaderList(i))
                End If
            Next
            ' The five fields are joined with commas into the first line; the empty strings passed
            ' to String.Concat add nothing.
            sb.Append(String.Concat("", String.Join(",", HeaderList), ""))
            sb.Append(Environment.NewLine)
            ' The loop body runs once (0 To 0), appending a second newline so that a blank line
            ' separates the header line from the column name line.
            For i As Integer = 0 To 0
                sb.Append(Environment.NewLine)
            Next

            ' Each column name of T_NkyTextConvertShoriChoice is appended in column index order,
            ' each followed by a comma. That is the same index order SetCodeToValue and
            ' OutputDataRemoveSpace use to address cells.
            For i As Integer = 0 To ds.T_NkyTextConvertShoriChoice.Columns.Count - 1
                sb.Append(String.Concat("", ds.T_NkyTextConvertShoriChoice.Columns(i).ColumnName, ","))
            Next

            ' Only the final character is replaced. With at least one column, that character is
            ' the trailing comma, so A,B, becomes A,B followed by a newline. With no columns, the
            ' last character belongs to the newline above, the match fails and the text ends with
            ' the blank line.
            sb.Replace(",", Environment.NewLine, sb.Length - 1, 1)

            Return sb.ToString()
        Finally
            ' The string has already been produced by ToString before Finally runs, so erasing the
            ' array and clearing sb do not affect the returned value.
            Erase HeaderList
            sb = Nothing
        End Try

    End Function

    ''' <summary>
    ''' アイテム結果数を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <param name="items">選択された項目コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetItemsCount(ByVal userContext As Data.NkyUserContextData, _
                                  ByVal params As Data.NkyTextConvertShoriChoiceParamData, _
                                  ByVal items As Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable) As Integer
        ' Totals the columns used by all selected items in one pass over items, looking only at
        ' the first character of DataKoumokuKbn. Example: items starting with 0, 3 and 4, with
        ' months 4 to 6 and rounds 1 to 2, give 1 + 3 + 2 = 6.
        Dim nSai As Integer = 0

        '繰り返す数を取得、帳票の差異があるので取得処理を追手下へ
        For Each dataItemsRow As Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow In items

            ' Each case here adds the item's full width, including its first column; GetItemCount
            ' counts only the extra columns. A first character outside 0 to 4 adds nothing to the
            ' total.
            Select Case dataItemsRow.DataKoumokuKbn.Substring(0, 1)
                Case "0"
                    nSai += 1
                Case "1", _
                     "2"
                    nSai += 1
                Case "3"
                    ' The month span is inclusive: KyuyoMonthFrom 4 and KyuyoMonthTo 6 count 3
                    ' columns.
                    nSai += params.KyuyoMonthTo - params.KyuyoMonthFrom + 1
                Case "4"
                    ' The round span is inclusive, computed from ShoyoKaiFrom and ShoyoKaiTo in
                    ' the same way as the month span.
                    nSai += params.ShoyoKaiTo - params.ShoyoKaiFrom + 1
            End Select
        Next

        Return nSai
    End Function

    ''' <summary>
    ''' アイテム結果数を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <param name="dataKoumokuKbn">処理コード</param>
    ''' <returns>アイテム数</returns>
    ''' <remarks></remarks>
    Public Function GetItemCount(ByVal userContext As Data.NkyUserContextData, _
                                 ByVal params As Data.NkyTextConvertShoriChoiceParamData, _
                                 ByVal dataKoumokuKbn As String) As Integer
        ' Returns the number of columns an item has beyond its first, so the item's width is this
        ' value plus one; userContext is not read. Callers pass a single character, so only 0 to 4
        ' can match, and every other value returns 0.
        Dim nSai As Integer = 0

        Select Case dataKoumokuKbn
            Case "0"
                nSai = 0
            Case "1", _
                 "2"
                nSai = 0
            Case "3"
                ' Months 4 to 6 give 2, not 3. SetCodeToValue loops 0 To this value and adds it to
                ' nSai, and DataListMeisaiID supplies the first column, so together they account
                ' for all three columns.
                nSai = params.KyuyoMonthTo - params.KyuyoMonthFrom
            Case "4"
                ' Rounds are handled the same way: ShoyoKaiFrom 1 and ShoyoKaiTo 2 give 1 extra
                ' column.
                nSai = params.ShoyoKaiTo - params.ShoyoKaiFrom
        End Select

        Return nSai
    End Function

    ''' <summary>
    ''' 選択項目の最大数IDの結果データを取得します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="columnCount">選択項目の最大数ID</param>
    ''' <returns>選択項目の結果データセット</returns>
    ''' <remarks></remarks>
    Public Function GetInputTable(ByVal userContext As Data.NkyUserContextData, _
                                  ByVal columnCount As Integer) As Data.NkyTextConvertShoriChoiceResultData

        ' Only columnCount reaches CreateInputTable; userContext is accepted but not passed on.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceResultDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceResultDac()

            Return dac.CreateInputTable(columnCount)
        Finally
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 職員情報を取得します.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="ShainCode">職員コード</param>
    ''' <returns>テキスト表示用データのResultData型</returns>
    ''' <remarks></remarks>
    Public Function GetShainInfo(ByVal userContext As Data.NkyUserContextData, ByVal ShainCode As String) As Data.NkyTextConvertShoriChoiceResultData

        ' ShainCode is passed unchanged to SelectShainInfo along with the full context.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceResultDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceResultDac()

            Return dac.SelectShainInfo(userContext, ShainCode)
        Finally
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 入力データを更新します.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <param name="dt">選択項目</param>
    ''' <remarks></remarks>
    Public Function SetInput(ByVal userContext As Data.NkyUserContextData, _
                             ByVal params As Data.NkyTextConvertShoriChoiceParamData, _
                             ByVal dt As Data.NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateDataTable) As Integer

        ' The Integer from UpdateInput is returned unchanged. No connection or transaction is
        ' opened here; params and the update table go straight to the data access object.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceResultDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceResultDac()

            Return dac.UpdateInput(userContext, params, dt)
        Finally
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' DM,年調,賞与,算定の場合、役職マスタを選択する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="YakushokuID">役職コード</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetYakushokuCount(ByVal userContext As Data.NkyUserContextData, _
                                      ByVal YakushokuID As String) As Integer

        ' The existence checks from here on share one shape: a fresh data access object and a
        ' ScalarInfo call returning an Integer count. The arguments are JimushoID, usually
        ' NaibuID, the business date and the code, then two Nothing values and SubSystemVersion.
        ' The argument positions differ between the classes, so each call must keep its own order.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceYakushokuDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceYakushokuDac()

            ' The business date comes from ToShortDateString with slashes removed, so its digits
            ' follow the current culture's short date pattern. Under a yyyy/MM/dd culture it
            ' becomes an eight-digit yyyyMMdd string.
            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  YakushokuID, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 選択した事業所が存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="JigyoshoCode">事業所コード</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetJigyoshoCount(ByVal userContext As Data.NkyUserContextData, _
                                     ByVal JigyoshoCode As String) As Integer

        ' Same argument order as GetYakushokuCount, with the date placed before JigyoshoCode.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceJigyoshoDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceJigyoshoDac()

            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  JigyoshoCode, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 選択した部課が存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetBukaCount(ByVal userContext As Data.NkyUserContextData, _
                                 ByVal BukaCode As String) As Integer

        ' Same argument order as GetYakushokuCount, with BukaCode after the date.
        Dim dac As DataAccess.NkyTextConvertShoriChoiceBukaDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceBukaDac()

            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  BukaCode, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 選択した雇用区分が存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetKoyouKbnCount(ByVal userContext As Data.NkyUserContextData, _
                                     ByVal KoyouKbnID As String) As Integer

        Dim dac As DataAccess.NkyTextConvertShoriChoiceKoyouKbnDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceKoyouKbnDac()

            ' KoyouKbnID is placed before the date, the reverse of the Yakushoku, Jigyosho and
            ' Buka calls.
            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  KoyouKbnID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 選択した支給区分が存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetShikyuKbnCount(ByVal userContext As Data.NkyUserContextData, _
                                      ByVal ShikyuKbnID As String) As Integer

        Dim dac As DataAccess.NkyTextConvertShoriChoiceShikyuKbnDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceShikyuKbnDac()

            ' ShikyuKbnID is placed before the date, matching the KoyouKbn call rather than the
            ' Yakushoku one.
            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  ShikyuKbnID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 選択した自由項目コードが存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetFreeKoumokuCount(ByVal userContext As Data.NkyUserContextData, _
                                        ByVal FreeMidashiID As Integer, _
                                        ByVal FreeKoumokuID As String) As Integer

        Dim dac As DataAccess.NkyTextConvertShoriChoiceFreeKoumokuDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceFreeKoumokuDac()

            ' FreeMidashiID, an Integer, sits between NaibuID and the date, and FreeKoumokuID
            ' follows the date. This call therefore passes eight arguments, one more than the
            ' other count checks.
            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  FreeMidashiID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  FreeKoumokuID, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 選択した市町村が存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetShichosonCount(ByVal userContext As Data.NkyUserContextData, _
                                      ByVal ShichosonCode As String) As Integer

        Dim dac As DataAccess.NkyTextConvertShoriChoiceShichosonDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceShichosonDac()

            ' Same argument order as GetBukaCode-style calls: the date first, then ShichosonCode.
            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  ShichosonCode, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 選択した通勤区分コード存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetTsukinKbnCount(ByVal userContext As Data.NkyUserContextData, _
                                      ByVal TsukinKbnID As String) As Integer

        Dim dac As DataAccess.NkyTextConvertShoriChoiceTsukinKbnDac

        ' This check passes no NaibuID; only JimushoID, the code and the adjusted date go to
        ' ScalarInfo.
        Dim gyomuID As String = userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty)

        ' Eight-digit date strings compare in calendar order, so any business date on or before
        ' the cutoff literal is replaced by the fixed start value before the lookup. The
        ' comparison relies on gyomuID being eight digits in year, month, day order, which depends
        ' on the culture's short date pattern.
        If gyomuID <= "20260331" Then
            gyomuID = "20260401"
        End If
        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceTsukinKbnDac()

            Return dac.ScalarInfo(userContext.JimushoID, _
                                  TsukinKbnID, _
                                  gyomuID, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 選択した銀行支店が存在するか検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public Function GetBankShitenCount(ByVal userContext As Data.NkyUserContextData, _
                                       ByVal BankCode As String, _
                                       ByVal ShitenCode As String) As Integer

        Dim dac As DataAccess.NkyTextConvertShoriChoiceBankShitenDac

        Try
            dac = New DataAccess.NkyTextConvertShoriChoiceBankShitenDac()

            ' BankCode and ShitenCode follow the date as two separate arguments, bank first.
            ' Together with the two Nothing values, this call passes eight arguments.
            Return dac.ScalarInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                  BankCode, _
                                  ShitenCode, _
                                  Nothing, _
                                  Nothing, _
                                  userContext.SubSystemVersion
                                  )
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 給与計算の振込支店情報を検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>テキスト表示用データのResultData型</returns>
    ''' <remarks></remarks>
    Public Function GetFurikomiBank(ByVal userContext As Data.NkyUserContextData, _
                                    ByVal BankCode As String, _
                                    ByVal ShitenCode As String) As Data.NkyTextConvertShoriChoiceResultData

        ' Unlike the count methods, this returns a result data set from SelectFurikomiBank rather
        ' than a number. It passes the whole context instead of separate JimushoID and NaibuID
        ' values.
        Dim dac As NkyTextConvertShoriChoiceResultDac

        Try
            dac = New NkyTextConvertShoriChoiceResultDac()

            Return dac.SelectFurikomiBank(userContext, _
                                          BankCode, _
                                          ShitenCode)
        Finally
            dac = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 給与支給の情報を検索する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>給与明細の明細支給データ</returns>
    ''' <remarks></remarks>
    Public Function GetKyuyoMeisaiShikyu(ByVal userContext As Data.NkyUserContextData) As Data.NkyKyuyoMeisaiShikyuData

        ' This method has no Try/Finally. dac is created at its declaration, and SelectInfo
        ' receives JimushoID, NaibuID, two Nothing values and 0; if SelectInfo throws, the
        ' exception goes straight to the caller.
        Dim dac As New DataAccess.NkyKyuyoMeisaiShikyuDac()

        Dim result = dac.SelectInfo(userContext.JimushoID, _
                                    userContext.Komonsaki.NaibuID, _
                                    Nothing, _
                                    Nothing, _
                                    0)
        dac = Nothing
        Return result
    End Function

    ''' <summary>
    ''' Runs NkyToMnbBusinessLogic.NkyResetFlg for the current context's NaibuID only. The call runs
    ''' inside a connection made from the Pap05DB setting and a transaction that this method creates
    ''' and owns; it commits on success and rolls back on any exception before rethrowing.
    ''' </summary>
    Public Sub UpdateMyNumberResetFlg(ByVal userContext As Data.NkyUserContextData)
        ' スコープ
        Dim cn As SqlConnection
        ' tran stays Nothing if Connection.Create, Open or BeginTransaction fails. That is why the
        ' outer Finally checks it before calling Dispose.
        Dim tran As SqlTransaction

        ' スコープ作成
        Try
            ' コネクション作成
            cn = Connection.Create("Pap05DB")
            ' オープン

            cn.Open()
            ' トランザクション開始
            tran = cn.BeginTransaction()

            Dim bl As NkyToMnbBusinessLogic

            Try
                ' NkyResetFlg takes an array of NaibuID values. A one-element array limits the
                ' call to the context's own Komonsaki, and the False argument is passed as
                ' written.
                Dim naibuID(0) As Integer
                naibuID(0) = userContext.Komonsaki.NaibuID

                ' ビジネスロジック生成
                bl = New NkyToMnbBusinessLogic()
                ' cn and tran are passed in so the call runs inside this method's transaction.
                ' Ownership stays here: this method commits or rolls back, then disposes both.
                bl.NkyResetFlg(userContext, False, naibuID, cn, tran)

                ' Commit is reached only if NkyResetFlg returns without throwing.
                tran.Commit()

            Catch ex As Exception
                ' Rollback runs before the exception leaves the inner block. The outer Finally
                ' therefore disposes a transaction that has already been rolled back.
                tran.Rollback()
                Throw ex
            Finally
                bl = Nothing
            End Try

        Catch ex As Exception
            Throw ex
        Finally
            ' The transaction is disposed before the connection is closed and disposed. Each step
            ' is guarded because either variable can be Nothing when setup failed part way.
            If tran IsNot Nothing Then
                tran.Dispose()
            End If
            If cn IsNot Nothing Then
                cn.Close()
                cn.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 日付型の通勤区分マスタを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>通勤区分データ</returns>
    ''' <remarks></remarks>
    Public Function GetTsukinKubunData(ByVal userContext As Data.NkyUserContextData) As NkyTsukinKbnData

        Dim dac As New DataAccess.NkyTsukinKbnHistoryDac()
        ' ToString("yyyyMMdd") yields eight digits whatever the culture, so the cutoff comparison
        ' below always compares in calendar order. The same cutoff and replacement value are used
        ' as in GetTsukinKbnCount.
        Dim gyomuID As String = userContext.GyomuDate.ToString("yyyyMMdd")
        If gyomuID <= "20260331" Then
            gyomuID = "20260401"
        End If
        ' JimushoID, NaibuID and the adjusted date go to SelectInfo, followed by two Nothing
        ' values and 0, the same trailing shape as in GetKyuyoMeisaiShikyu.
        Dim result = dac.SelectInfo(userContext.JimushoID, _
                                    userContext.Komonsaki.NaibuID, _
                                    gyomuID, _
                                    Nothing, _
                                    Nothing, _
                                    0)
        dac = Nothing
        Return result
    End Function

    ''' <summary>
    ''' 出力データの全角半角スペースを削除する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">取得パラメタ</param>
    ''' <param name="items">選択された項目コード</param>
    ''' <param name="datas">テキスト変換処理（選択）データセット</param>
    ''' <remarks></remarks>
    Public Sub OutputDataRemoveSpace(ByVal userContext As Data.NkyUserContextData, _
                                     ByVal params As NkyTextConvertShoriChoiceParamData, _
                                     ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable, _
                                     ByVal datas As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceDataTable)

        ' Walks items exactly as SetCodeToValue does. The column formula DataListMeisaiID - 1 +
        ' nSai and the nSai increments must stay identical in both methods, or they would work on
        ' different columns for the same item.
        Try
            Dim nSai As Integer = 0

            ' ---- 支給明細
            For Each dataItemsRow As Data.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow In items

                ' Only the five 05.16 sub items are cleaned; all other items are skipped but still
                ' advance nSai.
                Select Case dataItemsRow.DataKoumokuKbn & "." & dataItemsRow.DataKoumokuID & "." & dataItemsRow.DataSubKoumokuID
                    Case "05.16.1", _
                         "05.16.2", _
                         "05.16.3", _
                         "05.16.4", _
                         "05.16.5"
                        For Each drRow As Data.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow In datas
                            If drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) IsNot DBNull.Value Then
                                ' Non-null cells are turned into strings with ToString and
                                ' replaced by the result of Strings.RemoveSpace, so the cell ends
                                ' up holding a string whatever its earlier type. DBNull cells stay
                                ' DBNull.
                                drRow(dataItemsRow.DataListMeisaiID - 1 + nSai) = Strings.RemoveSpace(drRow(dataItemsRow.DataListMeisaiID - 1 + nSai).ToString)
                            End If
                        Next
                End Select

                ' Category 05 starts with 0, so GetItemCount returns 0 for these items. The offset
                ' grows only because of earlier items whose category starts with 3 or 4.
                nSai += GetItemCount(userContext, params, dataItemsRow.DataKoumokuKbn.Substring(0, 1))
            Next

        Finally
        End Try

    End Sub

#End Region
End Class
