''' <summary>
''' 社員情報入力の取得区分 (actionKbn of NkyShainInfoInputBusinessLogic.GetData):
''' EnumSequence = 2, the tables of one employee (by KanriID) as the sequence screen reads them.
''' </summary>
Public Enum enumShainInfoInputType As Integer
    EnumSequence = 2
End Enum
