Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNkyGensenInput
    Inherits frmNkyBase
    Implements NkyShainInfoInterface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods of this partial class hook each control's events with a
    ''' Handles clause, and assigning another control to the field moves those handlers from the old
    ''' control to the new one.
    ''' </summary>
    Friend WithEvents txtKojinNenkinHokenryoOld As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen14 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The New and Old premium amounts are kept in two separate numeric editors, so each amount is
    ''' read and written on its own and neither is derived from the other here.
    ''' </summary>
    Friend WithEvents txtKojinNenkinHokenryoNew As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen13 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' This premium has one editor only, with no New and Old pair beside it.
    ''' </summary>
    Friend WithEvents txtKaigoIryoHokenryo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen12 As Framework.UI.JalnorexLabel
    Friend WithEvents txtSeimeiHokenryoOld As Framework.UI.JalnorexNumericEditor
    Friend WithEvents JalnorexLine40 As Framework.UI.JalnorexLine
    Friend WithEvents lblYen11 As Framework.UI.JalnorexLabel
    Friend WithEvents txtSeimeiHokenryoNew As Framework.UI.JalnorexNumericEditor
    ''' <summary>
    ''' These captions have no editor with the same unsuffixed name; the editors whose names match
    ''' them carry suffix 1 or 2 and are declared further down.
    ''' </summary>
    Friend WithEvents lblJutakuKariireKinNenmatsuZandaka As Framework.UI.JalnorexLabel
    Friend WithEvents lblJutakuKariireKinTokubetsuKojoKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyojuKaishiYmd As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine44 As Framework.UI.JalnorexLine
    ''' <summary>
    ''' Four numbered captions are declared, while editor fields exist only for suffixes 1 and 2.
    ''' </summary>
    Friend WithEvents lblJutakuKariireKin4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJutakuKariireKin3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJutakuKariireKin2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJutakuKariireKin1 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The housing-loan controls come in two matching sets with suffixes 1 and 2. Each set holds a
    ''' date editor, a combo editor, a check editor and a numeric editor. A change made to one set
    ''' most likely needs the same change in the other.
    ''' </summary>
    Friend WithEvents lblJutakuKariireKinTokubetsuKojoKbn1 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' txtKyojuKaishiYmd1 and txtKyojuKaishiYmd2 are the only date editors in this list, and both
    ''' use JalnorexDateTimeEditor2.
    ''' </summary>
    Friend WithEvents txtKyojuKaishiYmd1 As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents cboJutakuKariireKinTokubetsuKojoKbn1 As Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexLine46 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine45 As Framework.UI.JalnorexLine
    ''' <summary>
    ''' Each year-end balance editor has a yen label declared right after it: lblYen17 after set 2's
    ''' editor here, and lblYen16 after set 1's editor below.
    ''' </summary>
    Friend WithEvents txtJutakuKariireKinNenmatsuZandaka2 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen17 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The two sets' check editors hold a checked state apart from their combo editors, so the flag
    ''' and the combo selection are set independently.
    ''' </summary>
    Friend WithEvents chkJutakuKariireKinTokuteiKbn2 As Framework.UI.JalnorexCheckEditor
    Friend WithEvents cboJutakuKariireKinTokubetsuKojoKbn2 As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblJutakuKariireKinTokubetsuKojoKbn2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtJutakuKariireKinNenmatsuZandaka1 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen16 As Framework.UI.JalnorexLabel
    Friend WithEvents chkJutakuKariireKinTokuteiKbn1 As Framework.UI.JalnorexCheckEditor
    Friend WithEvents txtKyojuKaishiYmd2 As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents JalnorexLine48 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine47 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine49 As Framework.UI.JalnorexLine
    ''' <summary>
    ''' These three check editors are separate fields rather than one group, so each flag is read
    ''' and set on its own.
    ''' </summary>
    Friend WithEvents chkSaigaishaKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkShiboTaishokuKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkForeignKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents JalnorexLine54 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine53 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine52 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine51 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine50 As Framework.UI.JalnorexLine
    Friend WithEvents lblYen20 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' Each of these three amount editors has its yen label declared just before it, the reverse of
    ''' the order used for the premium editors above.
    ''' </summary>
    Friend WithEvents txtKyuChokiSongaiHokenryo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen19 As Framework.UI.JalnorexLabel
    Friend WithEvents txtKokuminNenkinHokenryo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYen18 As Framework.UI.JalnorexLabel
    Friend WithEvents txtHaiGokeiShotoku As Framework.UI.JalnorexNumericEditor
    ''' <summary>
    ''' Captions for the same three amounts, in the same order as their editors:
    ''' KyuChokiSongaiHokenryo, KokuminNenkinHokenryo, then HaiGokeiShotoku.
    ''' </summary>
    Friend WithEvents lblKyuChokiSongaiHokenryo As Framework.UI.JalnorexLabel
    Friend WithEvents lblKokuminNenkinHokenryo As Framework.UI.JalnorexLabel
    Friend WithEvents lblHaiGokeiShotoku As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' Captions for the three check editors, in the same order as chkSaigaishaKbn,
    ''' chkShiboTaishokuKbn and chkForeignKbn.
    ''' </summary>
    Friend WithEvents lblSaigaishaKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblShiboTaishokuKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblForeignKbn As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' txtHaiTokubetsuKojo is a numeric editor with no yen label declared next to it, unlike
    ''' txtHaiGokeiShotoku.
    ''' </summary>
    Friend WithEvents txtHaiTokubetsuKojo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblShotokuYoken As Framework.UI.JalnorexLabel

    ''' <summary>計算関数テストデータ</summary>
    Private m_CalcDs As DataSet

    ''' <summary>検索結果データ</summary>
    Private _ResultData As NkyGensenInputResultData

    ''' <summary>管理ID配列</summary>
    Private _KanriIDList As List(Of Integer)

    ''' <summary>現在の検索対象のインデックス</summary>
    Private _CurrentIndex As Integer = -1

    ''' <summary>現在の管理ID</summary>
    Private _CurrentKanriID As Integer

    ''' <summary>現在の社員データ</summary>
    Private _CurrentShainInfo As NkyShainInfoData.M_NkyShainInfoRow

    ''' <summary>現在の源泉データ</summary>
    Private _CurrentGensen As NkyGensenData.M_NkyGensenRow

    ''' <summary>データセット中フラグ</summary>
    Private _IsSettingData As Boolean

End Class
