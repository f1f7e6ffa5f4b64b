' Bundles six typed data sets and one plain DataSet for printing, all created empty in the
' constructor and handed out through read-write properties. Callers can also fetch any of the six
' typed sets by a string id through FindDataset, which returns Nothing for an id it does not know.
' Dispose releases all seven objects in one pass, so a property replaced through its setter must
' not be left Nothing before Dispose runs.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Inherits ResultData, so an instance can be passed wherever a ResultData is expected.
''' </summary>
<ClassVersionAttribute("1.4.0")>
   Public Class NkyShoyoListOutPutResultData : Inherits Jalnorex.Ixvorio.Framework.Data.ResultData
	'
	' 公開プロパティ用変数
	'
	Private mNkyShoyoShikyubiData As NkyShoyoShikyubiData
       ''' <summary>
       ''' Each typed set field is tied to a property, a FindDataset case and a Dispose call, so
       ''' adding one means updating the constructor, the property, FindDataset and Dispose
       ''' together.
       ''' </summary>
       Private mNkyShoyoMeisai As NkyShoyoMeisaiData  'add 2011.05.30
       Private mNkyShoyoShikyu As NkyShoyoShikyuData 'add 2011.07.27

       Private mNkyShoyoKojo As NkyShoyoKojoData  'add 2011.08.23
       Private mNkyShoyoSonota As NkyShoyoSonotaData  'add 2011.09.02

	Private mNkyOutputStyleData As NkyOutputStyleData 'out の印字定義
	''' <summary>
	''' Unlike the typed sets, this DataSet has no FindDataset case, so code reaches it only through
	''' ShoyoInfoDataForPrint.
	''' </summary>
	Private mShoyoInfoDataForPrint As DataSet		'印刷用布告	Out
	'
	' コンストラクタ
	'
	''' <summary>コンストラクタ</summary>
	''' -----------------------------------------------------------------------------
	Public Sub New()
		' Creating every field here means the getters never return Nothing on a fresh instance,
		' and Dispose can call each field without a null check.
		Me.mNkyShoyoShikyubiData = New NkyShoyoShikyubiData		'支給日	出力画面IN
           Me.mNkyShoyoMeisai = New NkyShoyoMeisaiData
           Me.mNkyShoyoShikyu = New NkyShoyoShikyuData 'add 2011/07/27

           Me.mNkyShoyoKojo = New NkyShoyoKojoData 'add 2011/07/27
           Me.mNkyShoyoSonota = New NkyShoyoSonotaData 'add 2011/09/02

		Me.mNkyOutputStyleData = New NkyOutputStyleData			'	OUTPUTスタイル	OUT
		Me.mShoyoInfoDataForPrint = New DataSet				'印刷用給与データ
	End Sub
	'
	' 機能：公開プロパティ
	'
	''' <summary>機能：Nky.DBxxxTableの公開プロパティ</summary>
	''' -----------------------------------------------------------------------------
	Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData	'支給日
		Get
			' Getters return the stored instance, not a copy, so rows a caller adds land in this
			' object and are seen by every later reader.
			Return Me.mNkyShoyoShikyubiData
		End Get
		Set(ByVal value As NkyShoyoShikyubiData)
			' Setters keep the caller's object as given and do not dispose the one they replace,
			' so the old set is no longer released by Dispose; assigning Nothing makes Dispose
			' throw.
			Me.mNkyShoyoShikyubiData = value
		End Set
	End Property

       ''' <summary>機能：Nky.DBxxxTableの公開プロパティ</summary>
       ''' -----------------------------------------------------------------------------
       Public Property NkyShoyoMeisaiData() As NkyShoyoMeisaiData
           Get
               Return Me.mNkyShoyoMeisai
           End Get
           Set(ByVal value As NkyShoyoMeisaiData)
               Me.mNkyShoyoMeisai = value
           End Set
       End Property

       ''' <summary>機能：Nky.DBxxxTableの公開プロパティ</summary>
       ''' -----------------------------------------------------------------------------
       Public Property NkyShoyoShikyuData() As NkyShoyoShikyuData	'支給データ
           Get
               Return Me.mNkyShoyoShikyu
           End Get
           Set(ByVal value As NkyShoyoShikyuData)
               Me.mNkyShoyoShikyu = value
           End Set
       End Property

       ''' <summary>機能：Nky.DBxxxTableの公開プロパティ</summary>
       ''' -----------------------------------------------------------------------------
       Public Property NkyShoyoKojoData() As NkyShoyoKojoData	'控除データ
           Get
               Return Me.mNkyShoyoKojo
           End Get
           Set(ByVal value As NkyShoyoKojoData)
               Me.mNkyShoyoKojo = value
           End Set
       End Property

       ''' <summary>機能：Nky.DBxxxTableの公開プロパティ</summary>
       ''' -----------------------------------------------------------------------------
       Public Property NkyShoyoSonotaData() As NkyShoyoSonotaData	'その他データ
           Get
               Return Me.mNkyShoyoSonota
           End Get
           Set(ByVal value As NkyShoyoSonotaData)
               Me.mNkyShoyoSonota = value
           End Set
       End Property

       ''' <summary>機能：Nky.DBxxxTableの公開プロパティ</summary>
       ''' -----------------------------------------------------------------------------
       Public Property NkyOutputStyleData() As NkyOutputStyleData	'OUTPUTスタイル
           Get
               Return Me.mNkyOutputStyleData
           End Get
           Set(ByVal value As NkyOutputStyleData)
               Me.mNkyOutputStyleData = value
           End Set
       End Property

	''' <summary>機能：印刷用データセット</summary>
	''' -----------------------------------------------------------------------------
	Public Property ShoyoInfoDataForPrint() As DataSet	'印刷用データセット
		Get
			Return Me.mShoyoInfoDataForPrint
		End Get
		Set(ByVal value As DataSet)
			Me.mShoyoInfoDataForPrint = value
		End Set
	End Property

	'
	' 公開メソッド
	'
	''' <summary>機能：TypeDataSetIdで指定されたデータセットを返す</summary>
	''' -----------------------------------------------------------------------------
	Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
		' Matches the id against the property names: "NkyShoyoKojoData" returns the same object as
		' the NkyShoyoKojoData property.
		Select Case TypeDataSetId
			Case "NkyShoyoShikyubiData"
				Return Me.mNkyShoyoShikyubiData

			Case "NkyOutputStyleData"
				Return Me.mNkyOutputStyleData

			Case "NkyShoyoShikyuData"
				Return Me.mNkyShoyoShikyu

			Case "NkyShoyoMeisaiData"
				Return Me.mNkyShoyoMeisai

               Case "NkyShoyoKojoData"
                   Return Me.mNkyShoyoKojo

               Case "NkyShoyoSonotaData"
                   Return Me.mNkyShoyoSonota

               ' An unknown id, Nothing, or "ShoyoInfoDataForPrint" lands here, so callers must
               ' check the result for Nothing rather than expect an exception.
               Case Else
                   Return Nothing
           End Select
       End Function
	''' <summary>メモリガード</summary>
	''' <remarks>Disposeインターフェースを実装する場合のみ。</remarks>
	''' -----------------------------------------------------------------------------
	Public Overloads Sub Dispose()
           ' Disposes the seven objects one after another without null checks; if one call throws,
           ' the objects after it are left undisposed.
           Me.mNkyShoyoShikyubiData.Dispose()
           Me.mNkyOutputStyleData.Dispose()
		Me.mShoyoInfoDataForPrint.Dispose()
           Me.mNkyShoyoMeisai.Dispose()
           Me.mNkyShoyoShikyu.Dispose()
           Me.mNkyShoyoKojo.Dispose()
           Me.mNkyShoyoSonota.Dispose()
	End Sub

End Class
