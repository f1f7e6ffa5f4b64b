Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' ガイドInterface
''' </summary>
<ClassVersionAttribute("1.0.0")>
Public Interface NkyJalnorexGuide2Interface
    ''' <summary>
    ''' ガイドコールバック
    ''' </summary>
    ''' <param name="holder">ガイド2データホルダー</param>
    Sub JalnorexGuideCallBack(ByVal holder As NkyJalnorexGuide2DataHolder)

End Interface
