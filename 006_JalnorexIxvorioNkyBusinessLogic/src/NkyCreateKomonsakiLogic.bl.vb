Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ項目の作成: the default data item list that a new client gets is not in the files
    ''' (the version conversions add single items to an existing list, and a new client is
    ''' stamped with the last version, so none of them runs for it): the new client's data item
    ''' set starts empty.
    ''' </summary>
    Friend Function CreateDataKoumoku(ByVal usercontext As UserContextData, ByVal ds As NkyDataKoumokuData) As NkyDataKoumokuData
        Return ds
    End Function

End Class
