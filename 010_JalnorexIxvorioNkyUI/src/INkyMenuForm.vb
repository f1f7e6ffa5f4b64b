Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' INkyMenuForm はinterfaceです。 メニューを<see href="INkyMenuForm">Classプロパティを定義します。</see>
''' </summary>
Public Interface INkyMenuForm

    ''' <summary>
    ''' メニュー階層情報を保持する
    ''' </summary>
    Property MenuData() As NkyMenuControlData

    ''' <summary>
    ''' メニューをOnclick
    ''' </summary>
    Sub OnClick(ByVal sender As Object, ByVal e As EventArgs)

End Interface
