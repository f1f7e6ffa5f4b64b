''' <summary>
''' 納付書入力コントロールの共通処理Interfaceです。
''' </summary>
Public Interface INkyNofushoInputControl

    ''' <summary>
    ''' 納付情報を保存します。
    ''' </summary>
    Function SaveData() As Boolean

    ''' <summary>
    ''' 納付書印刷情報を返却します。
    ''' </summary>
    Function GetPrintDataHolder() As NkyNofushoOutputDataHolder

End Interface
