' Builds one result dataset for form output by running four history lookups in a fixed order:
' basic info, department, office and employee basic info. Each lookup goes through the
' INkyHistoryDac interface. SelectDataEach asks each data access object for its rows valid on the
' user's business date. It merges them into the table set the result finds under that object's
' TypeDataSetId, so each dac's ID must match a dataset the result knows.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 帳票出力用Dac
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.26")> _
Public Class NkyOutputBaseResultDac
  Inherits DacBase
  ''' <summary>
  ''' Gives the eight-digit, zero-padded year-month-day text that the history queries compare
  ''' against their start and end columns.
  ''' </summary>
  Private Const STR_FORMATYMD As String = "yyyyMMdd"  ' 年月日の書式

#Region "Create"
  ''' <summary>
  ''' 帳票出力用データを取得する。
  ''' </summary>
  ''' <param name="userContext">ユーザーコンテキストデータ</param>
  ''' <returns>対象の登録データ</returns>
  ''' <remarks>取得条件を指定してデータを抽出する</remarks>
  Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyOutputBaseResultData
    ' If any of the four lookups throws, the exception is rethrown and no partial result is
    ' returned.
    Try
      Dim result As New NkyOutputBaseResultData

      '*******************************************************************
      '   基本情報データを取得
      '*******************************************************************
      SelectDataEach(result, New NkyBasicInfoHistoryDac(), userContext)

      '*******************************************************************
      '   部課データを取得
      '*******************************************************************
      SelectDataEach(result, New NkyBukaHistoryDac(), userContext)

      '*******************************************************************
      '   事業所データを取得
      '*******************************************************************
      SelectDataEach(result, New NkyJigyoshoHistoryDac(), userContext)

      '*******************************************************************
      '   社員基本情報データを取得
      '*******************************************************************
      SelectDataEach(result, New NkyShainInfoHistoryDac(), userContext)

      Return result
    Catch ex As Exception
      '例外が発生した時の処理
      Throw ex
    Finally
    End Try
  End Function

  ''' <summary>
  ''' データを取得する
  ''' </summary>
  ''' <param name="resultData">結果データ</param>
  ''' <param name="dac">dac</param>
  ''' <param name="userContext">ユーザコンテキスト</param>
  ''' <remarks></remarks>
  Private Sub SelectDataEach(ByVal resultData As NkyOutputBaseResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
    With userContext
      ' The two skipped optional arguments, connection and transaction, are left at their
      ' defaults.
      resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMATYMD), , , .SubSystemVersion))
    End With
  End Sub
#End Region

End Class
