Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Class CNkyKyuyoCalcUchiwakeData

	Partial Class C_NkyKyuyoCalcUchiwakeDataTable
	End Class

	Partial Class C_NkyKyuyoCalcUchiwakeRow
	End Class

End Class
