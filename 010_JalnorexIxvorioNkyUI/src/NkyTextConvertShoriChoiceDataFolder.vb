' Holds one Integer, DataListID, which starts at 0 and is stored and returned unchanged, so a
' reader sees 0 until a caller sets a value.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 文字変換機能ランチャーのParm定義クラス
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyTextConvertShoriChoiceDataFolder
    Inherits DataHolder

    ''' <summary>変換処理選択データ</summary>
    Private mDataListID As Integer = 0

    ''' <summary>変換処理選択プロパティ</summary>
    Public Property DataListID() As Integer
        Get
            Return Me.mDataListID
        End Get
        Set(ByVal Value As Integer)
            Me.mDataListID = Value
        End Set
    End Property

End Class
