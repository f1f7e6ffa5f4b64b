Partial Class frmNkyShainShikyuDateInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    '''******************************************************************************
    ''' <summary>
    '''     コンポーネント初期化(パート9)</summary>
    ''' <remarks>
    ''' </remarks>
    '''******************************************************************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'lblKyuyoGenzeiGakuRetsu
        '
        Me.lblKyuyoGenzeiGakuRetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoGenzeiGakuRetsu.Location = New System.Drawing.Point(74, 32)
        Me.lblKyuyoGenzeiGakuRetsu.Name = "lblKyuyoGenzeiGakuRetsu"
        Me.lblKyuyoGenzeiGakuRetsu.Size = New System.Drawing.Size(74, 20)
        Me.lblKyuyoGenzeiGakuRetsu.TabIndex = 1808
        Me.lblKyuyoGenzeiGakuRetsu.Text = "月次減税額"
        '
        'lblKyuyoGenzeiZanRetsu
        '
        appearance195.TextHAlignAsString = "Right"
        appearance195.TextVAlignAsString = "Middle"
        Me.lblKyuyoGenzeiZanRetsu.Appearance = appearance195
        Me.lblKyuyoGenzeiZanRetsu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKyuyoGenzeiZanRetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoGenzeiZanRetsu.Location = New System.Drawing.Point(154, 32)
        Me.lblKyuyoGenzeiZanRetsu.Name = "lblKyuyoGenzeiZanRetsu"
        Me.lblKyuyoGenzeiZanRetsu.Size = New System.Drawing.Size(74, 20)
        Me.lblKyuyoGenzeiZanRetsu.TabIndex = 1809
        Me.lblKyuyoGenzeiZanRetsu.Text = "月次減税残"
        '
        'JalnorexLine38
        '
        Me.JalnorexLine38.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine38.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine38.Location = New System.Drawing.Point(16, 26)
        Me.JalnorexLine38.Name = "JalnorexLine38"
        Me.JalnorexLine38.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine38.TabIndex = 1846
        Me.JalnorexLine38.TabStop = False
        '
        'lblShoyoGenzeiGakuRetsu
        '
        appearance196.TextHAlignAsString = "Right"
        appearance196.TextVAlignAsString = "Middle"
        Me.lblShoyoGenzeiGakuRetsu.Appearance = appearance196
        Me.lblShoyoGenzeiGakuRetsu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShoyoGenzeiGakuRetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoGenzeiGakuRetsu.Location = New System.Drawing.Point(59, 32)
        Me.lblShoyoGenzeiGakuRetsu.Name = "lblShoyoGenzeiGakuRetsu"
        Me.lblShoyoGenzeiGakuRetsu.Size = New System.Drawing.Size(74, 20)
        Me.lblShoyoGenzeiGakuRetsu.TabIndex = 1847
        Me.lblShoyoGenzeiGakuRetsu.Text = "月次減税額"
        '
        'lblShoyoGenzeiZanRetsu
        '
        appearance197.TextHAlignAsString = "Right"
        appearance197.TextVAlignAsString = "Middle"
        Me.lblShoyoGenzeiZanRetsu.Appearance = appearance197
        Me.lblShoyoGenzeiZanRetsu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShoyoGenzeiZanRetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoGenzeiZanRetsu.Location = New System.Drawing.Point(139, 32)
        Me.lblShoyoGenzeiZanRetsu.Name = "lblShoyoGenzeiZanRetsu"
        Me.lblShoyoGenzeiZanRetsu.Size = New System.Drawing.Size(74, 20)
        Me.lblShoyoGenzeiZanRetsu.TabIndex = 1810
        Me.lblShoyoGenzeiZanRetsu.Text = "月次減税残"
        '
        'frmNkyShainShikyuDateInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblGenzeiCaution3)
        Me.Controls.Add(Me.lblGenzeiCaution2)
        Me.Controls.Add(Me.lblGenzeiCaution1)
        Me.Controls.Add(Me.lblGenzei)
        Me.Controls.Add(Me.gpbShoyoGenzei)
        Me.Controls.Add(Me.gpbKyuyoGenzei)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.gpbShoyo)
        Me.Controls.Add(Me.gpbShikyubi)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyShainShikyuDateInfo"
        Me.Text = "個別支給日情報"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.gpbShikyubi, 0)
        Me.Controls.SetChildIndex(Me.gpbShoyo, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.gpbKyuyoGenzei, 0)
        Me.Controls.SetChildIndex(Me.gpbShoyoGenzei, 0)
        Me.Controls.SetChildIndex(Me.lblGenzei, 0)
        Me.Controls.SetChildIndex(Me.lblGenzeiCaution1, 0)
        Me.Controls.SetChildIndex(Me.lblGenzeiCaution2, 0)
        Me.Controls.SetChildIndex(Me.lblGenzeiCaution3, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShikyubi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikyubi.ResumeLayout(False)
        CType(Me.txtShikyubiDay12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShoyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShoyo.ResumeLayout(False)
        CType(Me.txtShoyobiDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiMonth5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiMonth4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiMonth3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyobiMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKyuyoGenzei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKyuyoGenzei.ResumeLayout(False)
        CType(Me.txtKyuyoGenzeiZan12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiZan11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiZan10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiZan9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiZan8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiZan7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiZan6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoGenzeiGaku6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShoyoGenzei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShoyoGenzei.ResumeLayout(False)
        CType(Me.txtShoyoGenzeiZan1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiZan2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiZan3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiZan4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiZan5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiGaku4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiGaku5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiGaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiGaku3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoGenzeiGaku1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
