' Defines, inside a partial DataSet, event arguments pairing an ESKYUYO2Row with the DataRowAction
' applied to it, plus the matching handler delegate.
Imports Jalnorex.Ixvorio.Nky.Data
Namespace Global.Jalnorex.Ixvorio.Ralbedor.Data

Partial Public Class RalbedorDataIkoESKYUYO2Data
	Inherits DataSet
	
    Partial Public Class ESKYUYO2RowChangeEvent
        Inherits System.EventArgs
		Private eventRow As ESKYUYO2Row
		Private eventAction As DataRowAction
		Public ReadOnly Property Row() As ESKYUYO2Row
			Get
				Return Me.eventRow
			End Get
		End Property
		''' <summary>
		''' The DataRowAction value tells handlers whether the row was added, changed, deleted,
		''' committed or rolled back.
		''' </summary>
		Public ReadOnly Property Action() As DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class

	''' <summary>
	''' Handlers receive the sender and the arguments carrying the affected row and its action.
	''' </summary>
	Public Delegate Sub ESKYUYO2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESKYUYO2RowChangeEvent)

End Class
End Namespace
