' Loads and saves the data behind print style entry. SelectData merges all output style master
' rows and all basic info rows of the user's office and internal ID pair into one result, each
' under its dac's TypeDataSetId. DeleteInsertData opens its own connection and starts a
' transaction. It replaces the stored style rows with those in the result by deleting, then
' inserting, and commits. If either step throws, it rolls both back.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 帳票出力スタイル設定結果テーブルのデータアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyPrintStyleEntryResultDac
  Inherits DacBase

#Region "SelectData"
  ''' <summary>
  ''' データセットを取得する。
  ''' </summary>
  ''' <param name="userContext">ユーザーコンテキストデータ</param>
  ''' <returns>対象の登録データ</returns>
  ''' <remarks>取得条件を指定してデータを抽出する</remarks>
  Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyPrintStyleEntryResultData
    Try
      Dim result As New NkyPrintStyleEntryResultData

      '*******************************************************************
      '   出力帳票スタイルマスタデータを取得
      '*******************************************************************
      SelectDataEach(result, New NkyOutputStyleDac(), userContext)

      '*******************************************************************
      '   基本情報データを取得
      '*******************************************************************
      SelectDataEach(result, New NkyBasicInfoDac(), userContext)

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
  Private Sub SelectDataEach(ByVal resultData As NkyPrintStyleEntryResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
    With userContext
      ' No business date is passed, because these INkyDac lookups take no period. The two skipped
      ' arguments leave connection and transaction at their defaults.
      resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, , , .SubSystemVersion))
    End With
  End Sub
#End Region

#Region "DeleteInsertData"

  ''' <summary>
  ''' データ削除&登録を行う。
  ''' </summary>
  ''' <param name="userContext">ユーザーコンテキストデータ</param>
  ''' <param name="nkyPrintStyleEntryResultData">帳票出力スタイル設定結果データ</param>
  ''' <returns>インポート件数</returns>
  ''' <remarks></remarks>
  Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal nkyPrintStyleEntryResultData As NkyPrintStyleEntryResultData) As INkyDac
    Dim con As SqlClient.SqlConnection = Nothing
    Try
      ' This method owns the connection it opens here. The inner Finally closes it and the outer
      ' Finally disposes it on every path.
      con = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
      con.Open()
      Dim trans As SqlClient.SqlTransaction = con.BeginTransaction

      Try
        '*******************************************************************
        '   出力帳票スタイルマスタデータを登録
        '*******************************************************************
        DeleteInsertDataEach(nkyPrintStyleEntryResultData, New NkyOutputStyleDac(), userContext, con, trans)

        'コミット
        trans.Commit()

      Catch ex As Exception
        ' Rolling back also undoes the delete, so a failed insert does not leave the pair's style
        ' rows removed.
        trans.Rollback()
        Throw ex
      Finally
        If Not con Is Nothing Then
          con.Close()
        End If
      End Try

    Catch ex As SqlClient.SqlException
      '例外が発生した場合、処理を終了する
      Throw ex
    Finally
      If Not con Is Nothing Then
        con.Dispose()
      End If
    End Try

  End Function

  ''' <summary>
  ''' データの削除、登録をする
  ''' </summary>
  ''' <param name="resultData">結果データ</param>
  ''' <param name="dac">dac</param>
  ''' <param name="userContext">ユーザコンテキスト</param>
  ''' <param name="con">コネクション</param>
  ''' <param name="trans">トランザクション</param>
  ''' <remarks></remarks>
  Private Sub DeleteInsertDataEach(ByVal resultData As NkyPrintStyleEntryResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
    Dim eachDs As DataSet = resultData.FindDataset(dac.TypeDataSetId)
    ' When the result holds no dataset under this dac's ID, nothing is deleted or inserted.
    If Not eachDs Is Nothing Then
      With userContext
        ' Deleting first clears every row of the pair, so after the insert the stored set equals
        ' the dataset's rows rather than a mix of old and new. Both calls share the transaction,
        ' so they commit or roll back together.
        dac.DeleteInfo(.JimushoID, .Komonsaki.NaibuID, con, trans, .SubSystemVersion)
        ' The logged-in user's ID is stamped as LastUpdateUserID on every inserted row.
        dac.InsertInfo(eachDs, con, trans, .SubSystemVersion, .User.UserID)
      End With
    End If
  End Sub

#End Region

End Class
