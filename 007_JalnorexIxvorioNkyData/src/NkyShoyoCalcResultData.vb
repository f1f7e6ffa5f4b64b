''' <summary>
''' Bundles one bonus-calculation result as thirty-eight public auto-properties, each holding one
''' data object, on top of the framework ResultData base. Callers fill whichever properties a run
''' needs and may leave the rest as Nothing. Dispose walks every property and disposes each one that
''' is set, so this holder owns every object assigned to it. Any property added later needs its own
''' line in Dispose, or its object is never released through this class.
''' </summary>
Public Class NkyShoyoCalcResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData
    Implements IDisposable

    Public Property BasicInfoData As NkyBasicInfoData '基本情報データ
    Public Property HokenData As NkyHokenData '保険データ
    Public Property RyoritsuData As NkyRyoritsuData '料率データ
    Public Property KyuyoShikyubiData As NkyKyuyoShikyubiData '給与支給日データ
    Public Property KoyouRyoritsuData As NkyKoyouRyoritsuData '雇用料率データ
    Public Property ShainInfoData As NkyShainInfoData '社員情報データ
    Public Property ShainHaigushaData As NkyShainHaigushaData '社員情報(配偶者)データ
    Public Property ShainFuyoshaData As NkyShainFuyoshaData '社員情報(扶養者)データ
    Public Property ShainHokenData As NkyShainHokenData '社員保険データ
    Public Property ShainKanyuRirekiData As NkyShainKanyuRirekiData '社員加入履歴データ
    Public Property ShainRyoritsuData As NkyShainRyoritsuData '社員料率データ
    Public Property ShainShoyoShikyuData As NkyShainShoyoShikyuData '社員賞与支給データ
    Public Property ShainShoyoKojoData As NkyShainShoyoKojoData '社員賞与控除データ
    Public Property ShainKyuyoShikyubiData As NkyShainKyuyoShikyubiData '社員給与支給日データ
    Public Property ShainShoyoShikyubiData As NkyShainShoyoShikyubiData '社員賞与支給日データ
    ''' <summary>
    ''' Same type as ShainShoyoShikyubiData, but Dispose treats the two properties as separate
    ''' objects. If both hold one instance, that instance is disposed twice.
    ''' </summary>
    Public Property ShainShoyoShikyubiDataMultiRow As NkyShainShoyoShikyubiData '社員賞与支給日データ(複数行)
    Public Property KyuyoMeisaiData As NkyKyuyoMeisaiData '給与明細データ
    ''' <summary>
    ''' Shares the NkyKyuyoMeisaiData type with KyuyoMeisaiData and keeps the prior-year rows in a
    ''' second, independent object of that type.
    ''' </summary>
    Public Property KyuyoMeisaiZennenData As NkyKyuyoMeisaiData '給与明細データ(前年データ)
    Public Property KyuyoMeisaiKojoData As NkyKyuyoMeisaiKojoData '給与明細控除データ
    Public Property KyuyoMeisaiKojoZennenData As NkyKyuyoMeisaiKojoData '給与明細控除データ(前年度)
    Public Property KyuyoGensenTokurei1Data As NkyKyuyoGensenTokurei1Data '給与源泉徴収(特例1)データ
    Public Property KyuyoGensenTokurei2Data As NkyKyuyoGensenTokurei2Data '給与源泉徴収(特例2)データ
    Public Property KyuyoGensenTokureiKisoData As NkyKyuyoGensenTokureiKisoData '給与源泉徴収データ(基礎項目)
    Public Property KyuyoGensenTokurei3Data As NkyKyuyoGensenTokurei3Data '給与源泉徴収データ(特例3)
    Public Property KyuyoGensenOtsuranData As NkyKyuyoGensenOtsuranData '給与源泉徴収乙欄データ
    Public Property KyuyoGensenOtsuranKojoData As NkyKyuyoGensenOtsuranKojoData '給与源泉徴収乙欄控除データ
    Public Property KyuyoGensenOtsuranBetsuData As NkyKyuyoGensenOtsuranBetsuData '給与源泉徴収乙欄別データ
    Public Property ShoyoMeisaiData As NkyShoyoMeisaiData '賞与明細データ
    ''' <summary>
    ''' Same type as ShoyoMeisaiData, and disposed on its own line right after it.
    ''' </summary>
    Public Property ShoyoMeisaiZennenData As NkyShoyoMeisaiData '賞与明細データ(前年度)
    Public Property ShoyoGensenKouranData As NkyShoyoGensenKouranData '賞与源泉徴収甲欄
    Public Property ShoyoGensenOtsuranData As NkyShoyoGensenOtsuranData '賞与源泉徴収乙欄
    Public Property ShoyoKojoData As NkyShoyoKojoData '賞与控除データ
    Public Property ShoyoShikyubiData As NkyShoyoShikyubiData '賞与支給日データ
    Public Property ShoyoShikyuData As NkyShoyoShikyuData '賞与支給データ
    Public Property ShoyoCalcData As NkyShoyoCalcData '賞与計算データ
    Public Property ShoyoCalcKojoData As NkyShoyoCalcKojoData '賞与計算控除データ
    Public Property ShoyoCalcShikyuData As NkyShoyoCalcShikyuData '賞与計算支給データ
    Public Property ShoyoCalcSonotaData As NkyShoyoCalcSonotaData '賞与計算その他データ

    ''' <summary>
    ''' Runs one null-guarded Dispose per property in a fixed sequence. Properties are not reset to
    ''' Nothing afterwards, so a second call disposes the same objects again. An exception from any
    ''' one call skips every line after it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' VB evaluates Is and = left to right at equal precedence, so this reads as (BasicInfoData
        ' Is Nothing) = False, a not-Nothing test. Unset properties are skipped, so a partly
        ' filled result disposes cleanly.
        If BasicInfoData Is Nothing = False Then BasicInfoData.Dispose()
        If HokenData Is Nothing = False Then HokenData.Dispose()
        If RyoritsuData Is Nothing = False Then RyoritsuData.Dispose()
        If KyuyoShikyubiData Is Nothing = False Then KyuyoShikyubiData.Dispose()
        If KoyouRyoritsuData Is Nothing = False Then KoyouRyoritsuData.Dispose()
        If ShainInfoData Is Nothing = False Then ShainInfoData.Dispose()
        If ShainHaigushaData Is Nothing = False Then ShainHaigushaData.Dispose()
        If ShainFuyoshaData Is Nothing = False Then ShainFuyoshaData.Dispose()
        If ShainHokenData Is Nothing = False Then ShainHokenData.Dispose()
        If ShainKanyuRirekiData Is Nothing = False Then ShainKanyuRirekiData.Dispose()
        If ShainRyoritsuData Is Nothing = False Then ShainRyoritsuData.Dispose()
        If ShainShoyoShikyuData Is Nothing = False Then ShainShoyoShikyuData.Dispose()
        If ShainShoyoKojoData Is Nothing = False Then ShainShoyoKojoData.Dispose()
        If ShainKyuyoShikyubiData Is Nothing = False Then ShainKyuyoShikyubiData.Dispose()
        If ShainShoyoShikyubiData Is Nothing = False Then ShainShoyoShikyubiData.Dispose()
        If ShainShoyoShikyubiDataMultiRow Is Nothing = False Then ShainShoyoShikyubiDataMultiRow.Dispose()
        If KyuyoMeisaiData Is Nothing = False Then KyuyoMeisaiData.Dispose()
        If KyuyoMeisaiZennenData Is Nothing = False Then KyuyoMeisaiZennenData.Dispose()
        If KyuyoMeisaiKojoData Is Nothing = False Then KyuyoMeisaiKojoData.Dispose()
        If KyuyoMeisaiKojoZennenData Is Nothing = False Then KyuyoMeisaiKojoZennenData.Dispose()
        If KyuyoGensenTokurei1Data Is Nothing = False Then KyuyoGensenTokurei1Data.Dispose()
        If KyuyoGensenTokurei2Data Is Nothing = False Then KyuyoGensenTokurei2Data.Dispose()
        If KyuyoGensenTokureiKisoData Is Nothing = False Then KyuyoGensenTokureiKisoData.Dispose()
        If KyuyoGensenTokurei3Data Is Nothing = False Then KyuyoGensenTokurei3Data.Dispose()
        If KyuyoGensenOtsuranData Is Nothing = False Then KyuyoGensenOtsuranData.Dispose()
        If KyuyoGensenOtsuranKojoData Is Nothing = False Then KyuyoGensenOtsuranKojoData.Dispose()
        If KyuyoGensenOtsuranBetsuData Is Nothing = False Then KyuyoGensenOtsuranBetsuData.Dispose()
        If ShoyoMeisaiData Is Nothing = False Then ShoyoMeisaiData.Dispose()
        If ShoyoMeisaiZennenData Is Nothing = False Then ShoyoMeisaiZennenData.Dispose()
        If ShoyoGensenKouranData Is Nothing = False Then ShoyoGensenKouranData.Dispose()
        If ShoyoGensenOtsuranData Is Nothing = False Then ShoyoGensenOtsuranData.Dispose()
        If ShoyoKojoData Is Nothing = False Then ShoyoKojoData.Dispose()
        ' ShoyoShikyuData is disposed before ShoyoShikyubiData, the reverse of their declaration
        ' order.
        If ShoyoShikyuData Is Nothing = False Then ShoyoShikyuData.Dispose()
        If ShoyoShikyubiData Is Nothing = False Then ShoyoShikyubiData.Dispose()
        ' ShoyoCalcSonotaData comes first in the calc group even though it is declared last.
        If ShoyoCalcSonotaData Is Nothing = False Then ShoyoCalcSonotaData.Dispose()
        If ShoyoCalcData Is Nothing = False Then ShoyoCalcData.Dispose()
        If ShoyoCalcKojoData Is Nothing = False Then ShoyoCalcKojoData.Dispose()
        ' Last of thirty-eight Dispose lines, matching the thirty-eight properties one for one.
        If ShoyoCalcShikyuData Is Nothing = False Then ShoyoCalcShikyuData.Dispose()
    End Sub
End Class
