' Holds the result of one processing step as three data sets: a general DataSet plus NkyBukaData
' and NkyBasicInfoData instances, each created empty with the object and replaceable through its
' property. FindDataset looks one of them up by a string id, and Dispose releases all three in
' turn. Callers fill or swap the sets, read them back, then call Dispose once finished.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

'==============================================================================
'   showing ClassVersionAttribute.
'==============================================================================
<ClassVersionAttribute("1.5.0")> Public Class NkyShainSearchResultData
	Inherits ResultData       'データ処理　１結果

	'==========================================================================
	'   member variables
	'==========================================================================
	'--------------------------------------------------------------------------
	'   member variables ( reference )
	'--------------------------------------------------------------------------
	Dim shainInfoDataSet As New System.Data.DataSet
	''' <summary>
	''' Each field starts with a new instance, so the getters return Nothing only if a caller
	''' assigned Nothing.
	''' </summary>
	Dim nkyBuka As New NkyBukaData
	Dim nkyBasicInfo As New NkyBasicInfoData

	'==========================================================================
	'   properties
	'==========================================================================
	'--------------------------------------------------------------------------
	'   property () NkyShainInfoDataSet
	'--------------------------------------------------------------------------
	Public Property NkyShainInfoDataSet() As DataSet
        Get
            Return Me.shainInfoDataSet
        End Get
        Set(ByVal value As DataSet)
            ' Only the reference is swapped; the previous set is not disposed here, and Dispose
            ' later acts on whatever object was assigned last.
            Me.shainInfoDataSet = value
        End Set
    End Property

	'--------------------------------------------------------------------------
	'   property () NkyBukaData
	'--------------------------------------------------------------------------
	Public Property NkyBukaData() As NkyBukaData
        Get
            Return Me.nkyBuka
        End Get
        Set(ByVal value As NkyBukaData)
            Me.nkyBuka = value
        End Set
    End Property

	'--------------------------------------------------------------------------
	'   property () NkyBasicInfoData
	'--------------------------------------------------------------------------
	Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return Me.nkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            Me.nkyBasicInfo = value
        End Set
    End Property

	'==========================================================================
	'   methods
	'==========================================================================
	'--------------------------------------------------------------------------
	'   method(Liner) FindDataSet
	'--------------------------------------------------------------------------
	Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
		' Only the exact id "NkyBukaData" is resolved; the shain info and basic info sets cannot
		' be reached this way, and any other id, Nothing included, falls to Case Else.
		Select Case TypeDataSetId
			Case "NkyBukaData"
				Return Me.nkyBuka
			Case Else
				Return Nothing
		End Select
	End Function

	'--------------------------------------------------------------------------
	'   method(Liner) Dispose
	'--------------------------------------------------------------------------
	Public Shadows Sub Dispose()
        ' Being Shadows, this runs only when called through a NkyShainSearchResultData reference.
        ' If any field was set to Nothing, its call throws and the sets after it stay undisposed.
        Me.shainInfoDataSet.Dispose()
        Me.nkyBuka.Dispose()
        Me.nkyBasicInfo.Dispose()
    End Sub

End Class
