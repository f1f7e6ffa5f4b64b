''' <summary>
''' Holds the data sets of one input result: a plain DataSet plus many typed data sets, each
''' property starting as a new instance, so it is Nothing only if a caller assigns Nothing. Callers
''' that know a data set only by its type id reach the matching instance through FindDataset. The
''' returned object is the very one the property holds, so filling or reading it acts on this
''' result. The type NkyTsukinKbnData is held by two properties, and the two-argument FindDataset
''' lets a caller choose between them by property name. Dispose calls Dispose on every property that
''' is not Nothing.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyShainInfoInputResultData
    Inherits ResultData

    ''' <summary>
    ''' This is the only property typed as a plain DataSet, and neither FindDataset overload returns
    ''' it; callers reach it only through the property itself, while Dispose still releases it.
    ''' </summary>
    Public Property ShainInfoInputData As DataSet = New DataSet()
    ''' <summary>
    ''' Same type as the NkyTsukinKbnData property below but a separate instance. Both FindDataset
    ''' overloads return this one for the id "NkyTsukinKbnData", so the two can hold different rows
    ''' without clashing.
    ''' </summary>
    Public Property NkyTsukinKbnDataAll As NkyTsukinKbnData = New NkyTsukinKbnData()
    ''' <summary>
    ''' Every typed property from here on is a separate instance, and each one is listed under its
    ''' own type name in the Select Case of FindDataset and again in Dispose. A new property must be
    ''' added to both places, or lookups by its id return Nothing and Dispose skips it.
    ''' </summary>
    Public Property CmmKomokuGuideData As CmmKomokuGuideData = New CmmKomokuGuideData()
    Public Property NkyBankShitenData As NkyBankShitenData = New NkyBankShitenData()
    Public Property NkyBasicInfoData As NkyBasicInfoData = New NkyBasicInfoData()
    Public Property NkyBukaData As NkyBukaData = New NkyBukaData()
    Public Property NkyFreeKoumokuData As NkyFreeKoumokuData = New NkyFreeKoumokuData()
    Public Property NkyFreeMidashiData As NkyFreeMidashiData = New NkyFreeMidashiData()
    Public Property NkyFurikomiBankData As NkyFurikomiBankData = New NkyFurikomiBankData()
    Public Property NkyGensenData As NkyGensenData = New NkyGensenData()
    Public Property NkyHokenData As NkyHokenData = New NkyHokenData()
    Public Property NkyHyojunHoushuKenpoData As NkyHyojunHoushuKenpoData = New NkyHyojunHoushuKenpoData()
    Public Property NkyHyojunHoushuKounenData As NkyHyojunHoushuKounenData = New NkyHyojunHoushuKounenData()
    Public Property NkyJigyoshoData As NkyJigyoshoData = New NkyJigyoshoData()
    Public Property NkyKoyouKbnData As NkyKoyouKbnData = New NkyKoyouKbnData()
    Public Property NkyKyuyoKintaiData As NkyKyuyoKintaiData = New NkyKyuyoKintaiData()
    Public Property NkyKyuyoKojoData As NkyKyuyoKojoData = New NkyKyuyoKojoData()
    Public Property NkyKyuyoShikyuData As NkyKyuyoShikyuData = New NkyKyuyoShikyuData()
    Public Property NkyKyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
    Public Property NkyKyuyoTankaData As NkyKyuyoTankaData = New NkyKyuyoTankaData()
    Public Property NkyRyoritsuData As NkyRyoritsuData = New NkyRyoritsuData()
    Public Property NkyShainFreeKoumokuData As NkyShainFreeKoumokuData = New NkyShainFreeKoumokuData()
    Public Property NkyShainFurikomiKozaData As NkyShainFurikomiKozaData = New NkyShainFurikomiKozaData()
    Public Property NkyShainFuyoNinzuData As NkyShainFuyoNinzuData = New NkyShainFuyoNinzuData()
    Public Property NkyShainFuyoshaData As NkyShainFuyoshaData = New NkyShainFuyoshaData()
    Public Property NkyShainHaigushaData As NkyShainHaigushaData = New NkyShainHaigushaData()
    Public Property NkyShainHokenData As NkyShainHokenData = New NkyShainHokenData()
    Public Property NkyShainInfoData As NkyShainInfoData = New NkyShainInfoData()
    Public Property NkyShainJyuminzeiData As NkyShainJyuminzeiData = New NkyShainJyuminzeiData()
    Public Property NkyShainKanyuRirekiData As NkyShainKanyuRirekiData = New NkyShainKanyuRirekiData()
    Public Property NkyShainKyuyoKojoData As NkyShainKyuyoKojoData = New NkyShainKyuyoKojoData()
    Public Property NkyShainKyuyoShikyuData As NkyShainKyuyoShikyuData = New NkyShainKyuyoShikyuData()
    Public Property NkyShainKyuyoShikyubiData As NkyShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData()
    Public Property NkyShainKyuyoTankaData As NkyShainKyuyoTankaData = New NkyShainKyuyoTankaData()
    Public Property NkyShainRyoritsuData As NkyShainRyoritsuData = New NkyShainRyoritsuData()
    Public Property NkyShainShoyoKojoData As NkyShainShoyoKojoData = New NkyShainShoyoKojoData()
    Public Property NkyShainShoyoShikyuData As NkyShainShoyoShikyuData = New NkyShainShoyoShikyuData()
    Public Property NkyShainShoyoShikyubiData As NkyShainShoyoShikyubiData = New NkyShainShoyoShikyubiData()
    Public Property NkyShainToukyuRirekiData As NkyShainToukyuRirekiData = New NkyShainToukyuRirekiData()
    Public Property NkyShainTsukinTeikiData As NkyShainTsukinTeikiData = New NkyShainTsukinTeikiData()
    Public Property NkyShichosonData As NkyShichosonData = New NkyShichosonData()
    Public Property NkyShikyuKbnData As NkyShikyuKbnData = New NkyShikyuKbnData()
    Public Property NkyShoyoKojoData As NkyShoyoKojoData = New NkyShoyoKojoData()
    Public Property NkyShoyoShikyuData As NkyShoyoShikyuData = New NkyShoyoShikyuData()
    Public Property NkyShoyoShikyubiData As NkyShoyoShikyubiData = New NkyShoyoShikyubiData()
    ''' <summary>
    ''' Neither FindDataset overload ever returns this instance, because the id "NkyTsukinKbnData"
    ''' maps to NkyTsukinKbnDataAll and the only name checked is "NkyTsukinKbnDataAll". Code that
    ''' needs this one must use the property directly.
    ''' </summary>
    Public Property NkyTsukinKbnData As NkyTsukinKbnData = New NkyTsukinKbnData()
    Public Property NkyYakushokuData As NkyYakushokuData = New NkyYakushokuData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' The id is matched against literal type names, one Case per typed property. Any id not
        ' listed, including a property name that differs from its type name, reaches Case Else and
        ' gives Nothing. Callers should therefore check the result before using it.
        Select Case typeDataSetId
            ' The id of a data set type held twice resolves to the "All" property, not to the
            ' property that shares the type's name. For example, FindDataset("NkyTsukinKbnData")
            ' returns NkyTsukinKbnDataAll.
            Case "NkyTsukinKbnData"
                Return Me.NkyTsukinKbnDataAll
            Case "CmmKomokuGuideData"
                Return Me.CmmKomokuGuideData
            Case "NkyBankShitenData"
                Return Me.NkyBankShitenData
            Case "NkyBasicInfoData"
                Return Me.NkyBasicInfoData
            Case "NkyBukaData"
                Return Me.NkyBukaData
            Case "NkyFreeKoumokuData"
                Return Me.NkyFreeKoumokuData
            Case "NkyFreeMidashiData"
                Return Me.NkyFreeMidashiData
            Case "NkyFurikomiBankData"
                Return Me.NkyFurikomiBankData
            Case "NkyGensenData"
                Return Me.NkyGensenData
            Case "NkyHokenData"
                Return Me.NkyHokenData
            Case "NkyHyojunHoushuKenpoData"
                Return Me.NkyHyojunHoushuKenpoData
            Case "NkyHyojunHoushuKounenData"
                Return Me.NkyHyojunHoushuKounenData
            Case "NkyJigyoshoData"
                Return Me.NkyJigyoshoData
            Case "NkyKoyouKbnData"
                Return Me.NkyKoyouKbnData
            Case "NkyKyuyoKintaiData"
                Return Me.NkyKyuyoKintaiData
            Case "NkyKyuyoKojoData"
                Return Me.NkyKyuyoKojoData
            Case "NkyKyuyoShikyuData"
                Return Me.NkyKyuyoShikyuData
            Case "NkyKyuyoShikyubiData"
                Return Me.NkyKyuyoShikyubiData
            Case "NkyKyuyoTankaData"
                Return Me.NkyKyuyoTankaData
            Case "NkyRyoritsuData"
                Return Me.NkyRyoritsuData
            Case "NkyShainFreeKoumokuData"
                Return Me.NkyShainFreeKoumokuData
            Case "NkyShainFurikomiKozaData"
                Return Me.NkyShainFurikomiKozaData
            Case "NkyShainFuyoNinzuData"
                Return Me.NkyShainFuyoNinzuData
            Case "NkyShainFuyoshaData"
                Return Me.NkyShainFuyoshaData
            Case "NkyShainHaigushaData"
                Return Me.NkyShainHaigushaData
            Case "NkyShainHokenData"
                Return Me.NkyShainHokenData
            Case "NkyShainInfoData"
                Return Me.NkyShainInfoData
            Case "NkyShainJyuminzeiData"
                Return Me.NkyShainJyuminzeiData
            Case "NkyShainKanyuRirekiData"
                Return Me.NkyShainKanyuRirekiData
            Case "NkyShainKyuyoKojoData"
                Return Me.NkyShainKyuyoKojoData
            Case "NkyShainKyuyoShikyuData"
                Return Me.NkyShainKyuyoShikyuData
            Case "NkyShainKyuyoShikyubiData"
                Return Me.NkyShainKyuyoShikyubiData
            Case "NkyShainKyuyoTankaData"
                Return Me.NkyShainKyuyoTankaData
            Case "NkyShainRyoritsuData"
                Return Me.NkyShainRyoritsuData
            Case "NkyShainShoyoKojoData"
                Return Me.NkyShainShoyoKojoData
            Case "NkyShainShoyoShikyuData"
                Return Me.NkyShainShoyoShikyuData
            Case "NkyShainShoyoShikyubiData"
                Return Me.NkyShainShoyoShikyubiData
            Case "NkyShainToukyuRirekiData"
                Return Me.NkyShainToukyuRirekiData
            Case "NkyShainTsukinTeikiData"
                Return Me.NkyShainTsukinTeikiData
            Case "NkyShichosonData"
                Return Me.NkyShichosonData
            Case "NkyShikyuKbnData"
                Return Me.NkyShikyuKbnData
            Case "NkyShoyoKojoData"
                Return Me.NkyShoyoKojoData
            Case "NkyShoyoShikyuData"
                Return Me.NkyShoyoShikyuData
            Case "NkyShoyoShikyubiData"
                Return Me.NkyShoyoShikyubiData
            Case "NkyYakushokuData"
                Return Me.NkyYakushokuData
            ' Two ids carrying a "DataSet" suffix are accepted as aliases and return the same
            ' instances as their unsuffixed ids. For example, "NkyShainFuyoNinzuDataSet" and
            ' "NkyShainFuyoNinzuData" both yield NkyShainFuyoNinzuData.
            Case "NkyShainFurikomiKozaDataSet"
                Return Me.NkyShainFurikomiKozaData
            Case "NkyShainFuyoNinzuDataSet"
                Return Me.NkyShainFuyoNinzuData
            ' Unknown ids are not an error here; the caller receives Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the data set of the given property name where one type is held twice, else the one
    ''' the id names.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String, ByVal name As String) As DataSet
        ' The name is consulted first and the id only afterwards. With name "NkyTsukinKbnDataAll"
        ' the id is ignored entirely, so ("anything", "NkyTsukinKbnDataAll") still returns
        ' NkyTsukinKbnDataAll.
        Select Case name
            ' This is the only name given special handling, so passing a property name to pick
            ' between the two NkyTsukinKbnData instances works only for this one. A name of
            ' "NkyTsukinKbnData" falls through to the id lookup, which returns NkyTsukinKbnDataAll
            ' as well.
            Case "NkyTsukinKbnDataAll"
                Return Me.NkyTsukinKbnDataAll
            ' Any other name, including Nothing, leaves the choice to the one-argument overload.
            ' The result is then the same as calling FindDataset(typeDataSetId), Nothing for an
            ' unknown id included.
            Case Else
                Return Me.FindDataset(typeDataSetId)
        End Select
    End Function

    ''' <summary>
    ''' Each property is checked for Nothing before its Dispose call, because every property has a
    ''' public setter and a caller may have cleared one. The properties still refer to the disposed
    ''' objects afterwards, since none is reset to Nothing.
    ''' </summary>
    Public Sub Dispose()
        ' The plain DataSet is released here even though FindDataset never hands it out.
        If Me.ShainInfoInputData IsNot Nothing Then Me.ShainInfoInputData.Dispose()
        ' Both instances of the shared type are released, this one here and NkyTsukinKbnData
        ' further down, because each property holds its own object from its initializer.
        If Me.NkyTsukinKbnDataAll IsNot Nothing Then Me.NkyTsukinKbnDataAll.Dispose()
        If Me.CmmKomokuGuideData IsNot Nothing Then Me.CmmKomokuGuideData.Dispose()
        If Me.NkyBankShitenData IsNot Nothing Then Me.NkyBankShitenData.Dispose()
        If Me.NkyBasicInfoData IsNot Nothing Then Me.NkyBasicInfoData.Dispose()
        If Me.NkyBukaData IsNot Nothing Then Me.NkyBukaData.Dispose()
        If Me.NkyFreeKoumokuData IsNot Nothing Then Me.NkyFreeKoumokuData.Dispose()
        If Me.NkyFreeMidashiData IsNot Nothing Then Me.NkyFreeMidashiData.Dispose()
        If Me.NkyFurikomiBankData IsNot Nothing Then Me.NkyFurikomiBankData.Dispose()
        If Me.NkyGensenData IsNot Nothing Then Me.NkyGensenData.Dispose()
        If Me.NkyHokenData IsNot Nothing Then Me.NkyHokenData.Dispose()
        If Me.NkyHyojunHoushuKenpoData IsNot Nothing Then Me.NkyHyojunHoushuKenpoData.Dispose()
        If Me.NkyHyojunHoushuKounenData IsNot Nothing Then Me.NkyHyojunHoushuKounenData.Dispose()
        If Me.NkyJigyoshoData IsNot Nothing Then Me.NkyJigyoshoData.Dispose()
        If Me.NkyKoyouKbnData IsNot Nothing Then Me.NkyKoyouKbnData.Dispose()
        If Me.NkyKyuyoKintaiData IsNot Nothing Then Me.NkyKyuyoKintaiData.Dispose()
        If Me.NkyKyuyoKojoData IsNot Nothing Then Me.NkyKyuyoKojoData.Dispose()
        If Me.NkyKyuyoShikyuData IsNot Nothing Then Me.NkyKyuyoShikyuData.Dispose()
        If Me.NkyKyuyoShikyubiData IsNot Nothing Then Me.NkyKyuyoShikyubiData.Dispose()
        If Me.NkyKyuyoTankaData IsNot Nothing Then Me.NkyKyuyoTankaData.Dispose()
        If Me.NkyRyoritsuData IsNot Nothing Then Me.NkyRyoritsuData.Dispose()
        If Me.NkyShainFreeKoumokuData IsNot Nothing Then Me.NkyShainFreeKoumokuData.Dispose()
        If Me.NkyShainFurikomiKozaData IsNot Nothing Then Me.NkyShainFurikomiKozaData.Dispose()
        If Me.NkyShainFuyoNinzuData IsNot Nothing Then Me.NkyShainFuyoNinzuData.Dispose()
        If Me.NkyShainFuyoshaData IsNot Nothing Then Me.NkyShainFuyoshaData.Dispose()
        If Me.NkyShainHaigushaData IsNot Nothing Then Me.NkyShainHaigushaData.Dispose()
        If Me.NkyShainHokenData IsNot Nothing Then Me.NkyShainHokenData.Dispose()
        If Me.NkyShainInfoData IsNot Nothing Then Me.NkyShainInfoData.Dispose()
        If Me.NkyShainJyuminzeiData IsNot Nothing Then Me.NkyShainJyuminzeiData.Dispose()
        If Me.NkyShainKanyuRirekiData IsNot Nothing Then Me.NkyShainKanyuRirekiData.Dispose()
        If Me.NkyShainKyuyoKojoData IsNot Nothing Then Me.NkyShainKyuyoKojoData.Dispose()
        If Me.NkyShainKyuyoShikyuData IsNot Nothing Then Me.NkyShainKyuyoShikyuData.Dispose()
        If Me.NkyShainKyuyoShikyubiData IsNot Nothing Then Me.NkyShainKyuyoShikyubiData.Dispose()
        If Me.NkyShainKyuyoTankaData IsNot Nothing Then Me.NkyShainKyuyoTankaData.Dispose()
        If Me.NkyShainRyoritsuData IsNot Nothing Then Me.NkyShainRyoritsuData.Dispose()
        If Me.NkyShainShoyoKojoData IsNot Nothing Then Me.NkyShainShoyoKojoData.Dispose()
        If Me.NkyShainShoyoShikyuData IsNot Nothing Then Me.NkyShainShoyoShikyuData.Dispose()
        If Me.NkyShainShoyoShikyubiData IsNot Nothing Then Me.NkyShainShoyoShikyubiData.Dispose()
        If Me.NkyShainToukyuRirekiData IsNot Nothing Then Me.NkyShainToukyuRirekiData.Dispose()
        If Me.NkyShainTsukinTeikiData IsNot Nothing Then Me.NkyShainTsukinTeikiData.Dispose()
        If Me.NkyShichosonData IsNot Nothing Then Me.NkyShichosonData.Dispose()
        If Me.NkyShikyuKbnData IsNot Nothing Then Me.NkyShikyuKbnData.Dispose()
        If Me.NkyShoyoKojoData IsNot Nothing Then Me.NkyShoyoKojoData.Dispose()
        If Me.NkyShoyoShikyuData IsNot Nothing Then Me.NkyShoyoShikyuData.Dispose()
        If Me.NkyShoyoShikyubiData IsNot Nothing Then Me.NkyShoyoShikyubiData.Dispose()
        ' This is the second holder of the NkyTsukinKbnData type, released separately from
        ' NkyTsukinKbnDataAll.
        If Me.NkyTsukinKbnData IsNot Nothing Then Me.NkyTsukinKbnData.Dispose()
        If Me.NkyYakushokuData IsNot Nothing Then Me.NkyYakushokuData.Dispose()
    End Sub
End Class
