Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

End Class
