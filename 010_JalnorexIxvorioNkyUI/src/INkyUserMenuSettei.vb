''' <summary>
''' ユーザーメニュー設定をInterfaceです。
''' </summary>
Public Interface INkyUserMenuSettei

    ''' <summary>
    ''' メニューをMouseDown
    ''' </summary>
    Sub MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

End Interface
