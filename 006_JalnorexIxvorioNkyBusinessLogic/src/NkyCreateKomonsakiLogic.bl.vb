Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ項目の作成: a new client is created at system version 0 (CreateKomonsaki sets
    ''' SubSystemVersion to 0), and the version conversions (NkyConvertBusinessLogic) add its data
    ''' items when it is first opened, so the new client's data item set starts empty.
    ''' </summary>
    Friend Function CreateDataKoumoku(ByVal usercontext As UserContextData, ByVal ds As NkyDataKoumokuData) As NkyDataKoumokuData
        Return ds
    End Function

End Class
