' Carries one Boolean flag for a DataHolder subclass, exposed through a plain get/set property;
' the flag reads True unless something sets it.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' 一括再計算フォーム 
''' </summary>
Public Class NkyMeisaiAllReCalcDataHolder
    Inherits Framework.UI.DataHolder

    ''' <summary>
    ''' 給与
    ''' </summary>
    Private mIsKyuyo As Boolean = True

    Public Property IsKyuyo() As Boolean
        Get
            Return Me.mIsKyuyo
        End Get
        Set(ByVal value As Boolean)
            Me.mIsKyuyo = value
        End Set
    End Property

End Class
