' Callbacks for receiving an NkyShainSearchDataHolder and for the search form closing.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")>
Public Interface NkyShainInfoInterface

    '社員コードTextBoxコールバック
    Sub TxtShainCodeCallBack(ByVal holder As NkyShainSearchDataHolder)

    '検索画面閉じる
    Sub SearchFormCloseing()

End Interface
