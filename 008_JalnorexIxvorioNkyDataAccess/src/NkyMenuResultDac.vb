' Loads an NkyMenuResultData bundle and writes parts of it back, all keyed by the office ID,
' client internal ID and subsystem version taken from the user context. SelectData queries six
' INkyDac implementations in turn, and SelectDataEach stores each result in the property chosen by
' that DAC's TypeDataSetId. DeleteInsertData replaces the NkyBasicInfoDac and
' NkyCommonTodofukenDac data inside one transaction by deleting and then inserting through
' DeleteInsertDataEach. DeleteInsertGyoseikuChangeData does the same delete-then-bulk-insert for
' NkyShichosonHistoryDac and NkyShainJyuminzeiDac in its own transaction.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")>
Public Class NkyMenuResultDac
	Inherits DacBase

#Region "public method"

       Public Function SelectData(ByVal userContext As UserContextData) As NkyMenuResultData
           Try
               Dim resultData As NkyMenuResultData = New NkyMenuResultData()

               ' Each call passes no connection, so the six reads share no transaction. An
               ' exception from any of them stops the remaining reads and surfaces as
               ' Pap05DBException.
               SelectDataEach(resultData, New CmmKomonsakiInfoDac(), userContext)
               SelectDataEach(resultData, New NkyKyuyoShikyubiDac(), userContext)
               SelectDataEach(resultData, New NkyBasicInfoDac(), userContext)
               SelectDataEach(resultData, New NkyCommonTodofukenDac(), userContext)
               SelectDataEach(resultData, New NkyHokenDac(), userContext)
               SelectDataEach(resultData, New NkyRyoritsuDac(), userContext)

               Return resultData

           Catch ex As Exception
               Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
           End Try

	End Function

       ''' <summary>
       ''' dac.SelectInfo returns a plain DataSet, and the Select Case routes it to the matching
       ''' property by TypeDataSetId. DirectCast throws InvalidCastException if the DataSet is not
       ''' the named typed class, and an id with no Case leaves resultData unchanged.
       ''' </summary>
       Private Sub SelectDataEach(ByVal resultData As NkyMenuResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData)

           Dim tempData As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

           Select Case dac.TypeDataSetId
               Case "CmmKomonsakiInfoData"
                   resultData.CmmKomonsakiInfoData = DirectCast(tempData, CmmKomonsakiInfoData)
               Case "NkyKyuyoShikyubiData"
                   resultData.NkyKyuyoShikyubiData = DirectCast(tempData, NkyKyuyoShikyubiData)
               Case "NkyBasicInfoData"
                   resultData.NkyBasicInfoData = DirectCast(tempData, NkyBasicInfoData)
               Case "NkyCommonTodofukenData"
                   resultData.NkyCommonTodofukenData = DirectCast(tempData, NkyCommonTodofukenData)
               Case "NkyHokenData"
                   resultData.NkyHokenData = DirectCast(tempData, NkyHokenData)
               Case "NkyRyoritsuData"
                   resultData.NkyRyoritsuData = DirectCast(tempData, NkyRyoritsuData)
           End Select

       End Sub

       Public Sub DeleteInsertData(ByVal userContext As UserContextData, ByVal resultData As NkyMenuResultData)

           Dim con As SqlClient.SqlConnection = Nothing
           Try
               ' The connection and transaction opened here are passed to both DAC calls, so the
               ' two replacements commit or roll back together.
               con = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
               con.Open()
               Dim trans As SqlClient.SqlTransaction = con.BeginTransaction()

               Try
                   ' The order of these calls sets the order of the writes, and each call deletes
                   ' before it inserts.
                   DeleteInsertDataEach(resultData, New NkyBasicInfoDac(), userContext, con, trans)
                   DeleteInsertDataEach(resultData, New NkyCommonTodofukenDac(), userContext, con, trans)

                   trans.Commit()
               Catch ex As Exception
                   ' Rollback undoes any delete or insert already done before the error is
                   ' wrapped. The inner Finally closes the connection whether or not the commit
                   ' succeeded.
                   trans.Rollback()
                   Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
               Finally
                   If Not con Is Nothing Then
                       con.Close()
                   End If
               End Try
           Catch ex As SqlClient.SqlException
               ' Only SqlException is caught here, which covers SQL failures from Open or
               ' BeginTransaction. Errors from the inner block already arrive as Pap05DBException
               ' and pass through. The outer Finally disposes the connection in every case.
               Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
           Finally
               If Not con Is Nothing Then
                   con.Dispose()
               End If
           End Try

	End Sub

       Private Sub DeleteInsertDataEach(ByVal resultData As NkyMenuResultData, _
                                        ByVal dac As INkyDac, ByVal userContext As UserContextData, _
                                        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

           ' FindDataset looks up the bundle's DataSet by the DAC's id. When it returns Nothing,
           ' this DAC is skipped and its stored rows stay as they are. Otherwise all rows for the
           ' office and internal ID are deleted before the DataSet's rows are inserted, so the
           ' rows are replaced rather than added to.
           Dim tempData As DataSet = resultData.FindDataset(dac.TypeDataSetId)
           If Not tempData Is Nothing Then
               dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
               dac.InsertInfo(tempData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
           End If

	End Sub

	Public Sub DeleteInsertGyoseikuChangeData(ByVal userContext As NkyUserContextData, ByVal shichosonData As NkyShichosonData, ByVal shainJyuminzeiData As NkyShainJyuminzeiData)
		Try

			'トランザクション開始
			Using con As SqlClient.SqlConnection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
				con.Open()
				' If anything throws before Commit, the Using blocks dispose the uncommitted
				' transaction, which rolls it back, and then dispose the connection.
				Using trans As SqlClient.SqlTransaction = con.BeginTransaction()
					'★市町村履歴：1.行政区変更時に行った修正・削除がある場合、
					'データを削除する
					Dim shichosonHistoryDac As NkyShichosonHistoryDac = New NkyShichosonHistoryDac()
					' GyomuDate is formatted as yyyyMMdd and passed to the history delete as an
					' extra argument; the resident-tax delete takes only the office and internal
					' ID.
					shichosonHistoryDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToString("yyyyMMdd"), con, trans, userContext.SubSystemVersion)

					'★市町村履歴：2.帳票印刷submitで登録が行われていればデータを変更・登録する
					shichosonHistoryDac.BulkInsertInfo(shichosonData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

					'★社員住民税：1.行政区変更時に行った修正・削除がある場合、
					'データを削除する
					Dim shainJyuminzeiDac As NkyShainJyuminzeiDac = New NkyShainJyuminzeiDac()
					shainJyuminzeiDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)

					'★社員住民税：2.帳票印刷submitで登録が行われていればデータを変更・登録する
					shainJyuminzeiDac.BulkInsertInfo(shainJyuminzeiData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

					trans.Commit()
				End Using

				con.Close()
			End Using
		Catch ex As SqlClient.SqlException
			' Only SqlException is wrapped; other exceptions propagate unchanged.
			Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
		End Try

	End Sub

#End Region

   End Class
