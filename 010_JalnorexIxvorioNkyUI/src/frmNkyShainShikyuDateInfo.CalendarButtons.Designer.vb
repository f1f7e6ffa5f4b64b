Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar1 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar17 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar16 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar15 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar14 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar13 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar12 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar11 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar10 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar9 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar8 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar7 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar6 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar5 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar4 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>日付項目</summary>
    Friend WithEvents btnCalendar3 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    ''' <summary>JalnorexGroupBoxコントロール</summary>
    Friend WithEvents gpbKyuyoGenzei As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine10 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine11 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine12 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine13 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine14 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine15 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine16 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine17 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine18 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine19 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine20 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine21 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine22 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine23 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine24 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine25 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei12 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei11 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei10 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei9 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei8 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei7 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei6 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei5 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei4 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei3 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei2 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexLabelコントロール</summary>
    Friend WithEvents lblKyuyoGenzei1 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>JalnorexGroupBoxコントロール</summary>
    Friend WithEvents gpbShoyoGenzei As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine26 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine27 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine28 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine29 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine30 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine31 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    ''' <summary>JalnorexLineコントロール</summary>
    Friend WithEvents JalnorexLine32 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLine

End Class
