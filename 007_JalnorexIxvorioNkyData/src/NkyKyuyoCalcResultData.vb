Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' Holds every data set one payroll calculation uses. Dispose releases each set assigned to a
''' property, so a set handed in here should not be used after this object is disposed.
''' </summary>
Public Class NkyKyuyoCalcResultData
  Inherits ResultData
  Implements IDisposable

#Region "計算データ"

  ''' <summary>
  ''' Nothing is created here. Every property starts as Nothing and holds only what the caller
  ''' assigns to it.
  ''' </summary>
  Public Property BasicInfoData As NkyBasicInfoData
  ''' <summary>
  ''' Each property is auto-implemented with a public setter. Assigning a new set replaces the old
  ''' reference without disposing it, so the replaced set is no longer reached by Dispose and has to
  ''' be released by whoever held it.
  ''' </summary>
  Public Property HokenData As NkyHokenData
  Public Property KoyouKbnData As NkyKoyouKbnData
  Public Property YakushokuData As NkyYakushokuData
  Public Property CalenderData As NkyCalenderData
  Public Property KoyouKbnCalenderData As NkyKoyouKbnCalenderData

  ''' <summary>
  ''' Within this group of Kyuyo sets, every property has a type that no other property in the class
  ''' uses. Two of these properties therefore can never hold the same instance.
  ''' </summary>
  Public Property KyuyoShikyubiData As NkyKyuyoShikyubiData
  Public Property KyuyoKintaiData As NkyKyuyoKintaiData
  Public Property KyuyoTankaData As NkyKyuyoTankaData
  Public Property KyuyoShikyuData As NkyKyuyoShikyuData
  Public Property KyuyoKojoData As NkyKyuyoKojoData
  Public Property KyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData
  Public Property KyuyoKeisanShikiData As NkyKyuyoKeisanShikiData
  Public Property KyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData
  Public Property KyuyoKeisanTableData As NkyKyuyoKeisanTableData

  ''' <summary>
  ''' Among the Shain sets, only ShainTsukinTeikiData and ShainTsukinTeikiZennenData share a type.
  ''' ShainKyuyoShikyubiData and ShainShoyoShikyubiData are separate types, so one object cannot be
  ''' placed under both.
  ''' </summary>
  Public Property ShainInfoData As NkyShainInfoData
  Public Property ShainHaigushaData As NkyShainHaigushaData
  Public Property ShainFuyoshaData As NkyShainFuyoshaData
  Public Property ShainHokenData As NkyShainHokenData
  Public Property ShainToukyuRirekiData As NkyShainToukyuRirekiData
  Public Property ShainKanyuRirekiData As NkyShainKanyuRirekiData
  Public Property ShainRyoritsuData As NkyShainRyoritsuData
  Public Property ShainJyuminzeiData As NkyShainJyuminzeiData
  Public Property ShainKyuyoTankaData As NkyShainKyuyoTankaData
  Public Property ShainKyuyoShikyuData As NkyShainKyuyoShikyuData
  Public Property ShainKyuyoKojoData As NkyShainKyuyoKojoData
  Public Property ShainTsukinTeikiData As NkyShainTsukinTeikiData
  ''' <summary>
  ''' This property has the same type as ShainTsukinTeikiData. Dispose releases each property
  ''' separately, so one instance assigned to both would be disposed twice.
  ''' </summary>
  Public Property ShainTsukinTeikiZennenData As NkyShainTsukinTeikiData
  Public Property ShainKyuyoShikyubiData As NkyShainKyuyoShikyubiData
  Public Property ShainShoyoShikyubiData As NkyShainShoyoShikyubiData

  ''' <summary>
  ''' KyuyoMeisaiZennenData and KyuyoCalcData share this type, and KyuyoCalcKintaiData shares the
  ''' type of KyuyoMeisaiKintaiData. The same rule applies to these: one instance under two
  ''' properties is disposed twice.
  ''' </summary>
  Public Property KyuyoMeisaiData As NkyKyuyoMeisaiData
  Public Property KyuyoMeisaiZennenData As NkyKyuyoMeisaiData
  Public Property KyuyoMeisaiKintaiData As NkyKyuyoMeisaiKintaiData
  Public Property KyuyoMeisaiKintaiZennenData As NkyKyuyoMeisaiKintaiData
  Public Property ShoyoMeisaiData As NkyShoyoMeisaiData

  '源泉徴収計算関連データ
  Public Property KyuyoGensenTokurei1Data As NkyKyuyoGensenTokurei1Data
  Public Property KyuyoGensenTokurei2Data As NkyKyuyoGensenTokurei2Data
  Public Property KyuyoGensenTokureiKisoData As NkyKyuyoGensenTokureiKisoData
  Public Property KyuyoGensenTokurei3Data As NkyKyuyoGensenTokurei3Data
  Public Property KyuyoGensenOtsuranData As NkyKyuyoGensenOtsuranData
  Public Property KyuyoGensenOtsuranKojoData As NkyKyuyoGensenOtsuranKojoData
  Public Property KyuyoGensenOtsuranBetsuData As NkyKyuyoGensenOtsuranBetsuData

  ''' <summary>
  ''' KoyouRyoritsuData, ShainRyoritsuData and RyoritsuData are three distinct types, even though
  ''' their names overlap.
  ''' </summary>
  Public Property KoyouRyoritsuData As NkyKoyouRyoritsuData
  Public Property TsukinKbnData As NkyTsukinKbnData

  ''' <summary>
  ''' Only KyuyoCalcData and KyuyoCalcKintaiData reuse a type from the Meisai group. The Tanka,
  ''' Shikyu, Kojo and Sonota properties here use Meisai types that no other property has, so
  ''' KyuyoCalcTankaData and KyuyoTankaData are different types.
  ''' </summary>
  Public Property KyuyoCalcData As NkyKyuyoMeisaiData
  Public Property KyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData
  Public Property KyuyoCalcTankaData As NkyKyuyoMeisaiTankaData
  Public Property KyuyoCalcShikyuData As NkyKyuyoMeisaiShikyuData
  Public Property KyuyoCalcKojoData As NkyKyuyoMeisaiKojoData
  Public Property KyuyoCalcSonotaData As NkyKyuyoMeisaiSonotaData
  Public Property RyoritsuData As NkyRyoritsuData

#End Region

  ''' <summary>
  ''' Each property is checked for Nothing, so a result that was only partly filled can still be
  ''' disposed. Properties are not reset to Nothing afterwards, so reading one after Dispose
  ''' returns a disposed set.
  ''' </summary>
  Public Sub Dispose() Implements IDisposable.Dispose

    ' No Try or Finally surrounds these calls. If one set's Dispose throws, the exception leaves
    ' this method, and every set checked after it stays undisposed. Nothing is reset, so a second
    ' call to this method calls Dispose again on every non-Nothing set, and the outcome then
    ' depends on those types.
    If Not BasicInfoData Is Nothing Then
      Me.BasicInfoData.Dispose()
    End If

    ' The checks follow the declaration groups from top to bottom: basic master sets first, then
    ' Kyuyo, Shain, Meisai, Gensen and finally the KyuyoCalc sets. A set is normally released
    ' after those declared above it.
    If Not HokenData Is Nothing Then
      Me.HokenData.Dispose()
    End If

    If Not KoyouKbnData Is Nothing Then
      Me.KoyouKbnData.Dispose()
    End If
    If Not YakushokuData Is Nothing Then
      Me.YakushokuData.Dispose()
    End If
    If Not CalenderData Is Nothing Then
      Me.CalenderData.Dispose()
    End If
    If Not KoyouKbnCalenderData Is Nothing Then
      Me.KoyouKbnCalenderData.Dispose()
    End If

    ' The Kyuyo sets are released only after all six basic sets above, whatever the outcome of
    ' those calls.
    If Not KyuyoShikyubiData Is Nothing Then
      Me.KyuyoShikyubiData.Dispose()
    End If
    If Not KyuyoKintaiData Is Nothing Then
      Me.KyuyoKintaiData.Dispose()
    End If
    If Not KyuyoTankaData Is Nothing Then
      Me.KyuyoTankaData.Dispose()
    End If
    If Not KyuyoShikyuData Is Nothing Then
      Me.KyuyoShikyuData.Dispose()
    End If
    If Not KyuyoKojoData Is Nothing Then
      Me.KyuyoKojoData.Dispose()
    End If
    If Not KyuyoKoumokuZokuseiData Is Nothing Then
      Me.KyuyoKoumokuZokuseiData.Dispose()
    End If
    If Not KyuyoKeisanShikiData Is Nothing Then
      Me.KyuyoKeisanShikiData.Dispose()
    End If
    If Not KyuyoKeisanUchiwakeData Is Nothing Then
      Me.KyuyoKeisanUchiwakeData.Dispose()
    End If
    If Not KyuyoKeisanTableData Is Nothing Then
      Me.KyuyoKeisanTableData.Dispose()
    End If

    ' The Shain sets come next. Because the checks are independent, a Nothing here only skips that
    ' one property and does not stop the sequence.
    If Not ShainInfoData Is Nothing Then
      Me.ShainInfoData.Dispose()
    End If
    If Not ShainHaigushaData Is Nothing Then
      Me.ShainHaigushaData.Dispose()
    End If
    If Not ShainFuyoshaData Is Nothing Then
      Me.ShainFuyoshaData.Dispose()
    End If
    If Not ShainHokenData Is Nothing Then
      Me.ShainHokenData.Dispose()
    End If
    If Not ShainToukyuRirekiData Is Nothing Then
      Me.ShainToukyuRirekiData.Dispose()
    End If
    If Not ShainKanyuRirekiData Is Nothing Then
      Me.ShainKanyuRirekiData.Dispose()
    End If
    If Not ShainRyoritsuData Is Nothing Then
      Me.ShainRyoritsuData.Dispose()
    End If
    If Not ShainJyuminzeiData Is Nothing Then
      Me.ShainJyuminzeiData.Dispose()
    End If
    If Not ShainKyuyoTankaData Is Nothing Then
      Me.ShainKyuyoTankaData.Dispose()
    End If
    If Not ShainKyuyoShikyuData Is Nothing Then
      Me.ShainKyuyoShikyuData.Dispose()
    End If
    If Not ShainKyuyoKojoData Is Nothing Then
      Me.ShainKyuyoKojoData.Dispose()
    End If
    If Not ShainTsukinTeikiData Is Nothing Then
      Me.ShainTsukinTeikiData.Dispose()
    End If
    ' If ShainTsukinTeikiData and ShainTsukinTeikiZennenData hold the same instance, it is
    ' disposed once in the block above and again here, with no check in between.
    If Not ShainTsukinTeikiZennenData Is Nothing Then
      Me.ShainTsukinTeikiZennenData.Dispose()
    End If
    If Not ShainKyuyoShikyubiData Is Nothing Then
      Me.ShainKyuyoShikyubiData.Dispose()
    End If
    If Not ShainShoyoShikyubiData Is Nothing Then
      Me.ShainShoyoShikyubiData.Dispose()
    End If

    ' An instance shared by KyuyoMeisaiData and KyuyoCalcData is released here first and then a
    ' second time in the KyuyoCalc block further down. KyuyoMeisaiKintaiData and
    ' KyuyoCalcKintaiData behave the same way.
    If Not KyuyoMeisaiData Is Nothing Then
      Me.KyuyoMeisaiData.Dispose()
    End If
    If Not KyuyoMeisaiZennenData Is Nothing Then
      Me.KyuyoMeisaiZennenData.Dispose()
    End If
    If Not KyuyoMeisaiKintaiData Is Nothing Then
      Me.KyuyoMeisaiKintaiData.Dispose()
    End If
    If Not KyuyoMeisaiKintaiZennenData Is Nothing Then
      Me.KyuyoMeisaiKintaiZennenData.Dispose()
    End If
    If Not ShoyoMeisaiData Is Nothing Then
      Me.ShoyoMeisaiData.Dispose()
    End If

    ' The Gensen sets are released after all Meisai sets, including ShoyoMeisaiData.
    If Not KyuyoGensenTokurei1Data Is Nothing Then
      Me.KyuyoGensenTokurei1Data.Dispose()
    End If
    If Not KyuyoGensenTokurei2Data Is Nothing Then
      Me.KyuyoGensenTokurei2Data.Dispose()
    End If
    ' This check comes before the one for KyuyoGensenTokureiKisoData, unlike the declaration
    ' order. An exception from Tokurei3's Dispose therefore leaves the Kiso set undisposed.
    If Not KyuyoGensenTokurei3Data Is Nothing Then
      Me.KyuyoGensenTokurei3Data.Dispose()
    End If
    If Not KyuyoGensenTokureiKisoData Is Nothing Then
      Me.KyuyoGensenTokureiKisoData.Dispose()
    End If
    If Not KyuyoGensenOtsuranData Is Nothing Then
      Me.KyuyoGensenOtsuranData.Dispose()
    End If
    If Not KyuyoGensenOtsuranKojoData Is Nothing Then
      Me.KyuyoGensenOtsuranKojoData.Dispose()
    End If
    If Not KyuyoGensenOtsuranBetsuData Is Nothing Then
      Me.KyuyoGensenOtsuranBetsuData.Dispose()
    End If

    ' KoyouRyoritsuData and TsukinKbnData are declared between the Gensen and KyuyoCalc groups and
    ' are released in that same position.
    If Not KoyouRyoritsuData Is Nothing Then
      Me.KoyouRyoritsuData.Dispose()
    End If
    If Not TsukinKbnData Is Nothing Then
      Me.TsukinKbnData.Dispose()
    End If
    ' This is the second point where an instance shared with KyuyoMeisaiData would reach Dispose.
    If Not KyuyoCalcData Is Nothing Then
      Me.KyuyoCalcData.Dispose()
    End If
    ' This is the second point where an instance shared with KyuyoMeisaiKintaiData would reach
    ' Dispose.
    If Not KyuyoCalcKintaiData Is Nothing Then
      Me.KyuyoCalcKintaiData.Dispose()
    End If
    If Not KyuyoCalcTankaData Is Nothing Then
      Me.KyuyoCalcTankaData.Dispose()
    End If
    If Not KyuyoCalcShikyuData Is Nothing Then
      Me.KyuyoCalcShikyuData.Dispose()
    End If
    If Not KyuyoCalcKojoData Is Nothing Then
      Me.KyuyoCalcKojoData.Dispose()
    End If
    If Not KyuyoCalcSonotaData Is Nothing Then
      Me.KyuyoCalcSonotaData.Dispose()
    End If
    ' RyoritsuData is released last. Dispose names each property explicitly and never iterates
    ' over them, so any property added to the class needs its own check here. Without one, its set
    ' is never released by this method.
    If Not RyoritsuData Is Nothing Then
      Me.RyoritsuData.Dispose()
    End If

  End Sub

End Class
