Partial Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLPMain3))
        Me.sprGood_Sheet2.Rows.Get(8).Height = 40!
        Me.sprGood_Sheet2.Rows.Get(9).Height = 40!
        Me.sprGood_Sheet2.Rows.Get(10).Height = 40!
        Me.sprGood_Sheet2.Rows.Get(11).Height = 40!
        Me.sprGood_Sheet2.Rows.Get(12).Height = 40!
        Me.sprGood_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprGood_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGood_Sheet2.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGood_Sheet2.SheetCornerStyle.Parent = "HeaderDefault"
        Me.sprGood_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGood_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.On
        Me.sprGood_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.Default
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx4.Controls.Add(Me.chk2019)
        Me.PanelEx4.Controls.Add(Me.btnGood)
        Me.PanelEx4.Controls.Add(Me.LabelX1)
        Me.PanelEx4.Controls.Add(Me.cmbYear)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1084, 38)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 1
        '
        'chk2019
        '
        Me.chk2019.AutoSize = True
        Me.chk2019.ForeColor = System.Drawing.Color.Black
        Me.chk2019.Location = New System.Drawing.Point(633, 12)
        Me.chk2019.Name = "chk2019"
        Me.chk2019.Size = New System.Drawing.Size(117, 17)
        Me.chk2019.TabIndex = 3
        Me.chk2019.Text = "2019년 2주기 적용"
        Me.chk2019.UseVisualStyleBackColor = True
        '
        'btnGood
        '
        Me.btnGood.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGood.BackColor = System.Drawing.Color.MidnightBlue
        Me.btnGood.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnGood.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGood.Location = New System.Drawing.Point(534, 2)
        Me.btnGood.Name = "btnGood"
        Me.btnGood.Size = New System.Drawing.Size(81, 33)
        Me.btnGood.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnGood.Symbol = ChrW(&HF002)
        Me.btnGood.TabIndex = 2
        Me.btnGood.Text = "조 회"
        Me.btnGood.TextColor = System.Drawing.Color.White
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(286, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(62, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "조회년도"
        '
        'cmbYear
        '
        Me.cmbYear.DisplayMember = "Text"
        Me.cmbYear.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYear.ForeColor = System.Drawing.Color.Black
        Me.cmbYear.FormattingEnabled = True
        Me.cmbYear.ItemHeight = 17
        Me.cmbYear.Location = New System.Drawing.Point(354, 8)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(158, 23)
        Me.cmbYear.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbYear.TabIndex = 0
        '
        'mtpSend
        '
        Me.mtpSend.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.mtpSend.BackgroundStyle.Class = "MetroTilePanel"
        Me.mtpSend.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtpSend.ContainerControlProcessDialogKey = True
        Me.mtpSend.Controls.Add(Me.psMain)
        Me.mtpSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mtpSend.DragDropSupport = True
        Me.mtpSend.ForeColor = System.Drawing.Color.Black
        Me.mtpSend.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.mtpSend.Location = New System.Drawing.Point(133, 63)
        Me.mtpSend.Name = "mtpSend"
        Me.mtpSend.Size = New System.Drawing.Size(1097, 675)
        Me.mtpSend.TabIndex = 25
        '
        'frmLPMain3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1231, 762)
        Me.Controls.Add(Me.mtpSend)
        Me.Controls.Add(Me.mtpLeft)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.MetroShell1)
        Me.Controls.Add(Me.MetroStatusBar1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLPMain3"
        Me.ShowIcon = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "장기요양 점검표 분석 프로그램"
        Me.TopMost = true
        Me.MetroStatusBar1.ResumeLayout(false)
        Me.MetroStatusBar1.PerformLayout
        Me.MetroShell1.ResumeLayout(false)
        Me.MetroShell1.PerformLayout
        Me.mtpLeft.ResumeLayout(false)
        Me.psMain.ResumeLayout(false)
        Me.PageSliderPage2.ResumeLayout(false)
        Me.PageSliderPage2.PerformLayout
        Me.ExpandablePanel6.ResumeLayout(false)
        Me.ExpandablePanel5.ResumeLayout(false)
        Me.ExpandablePanel4.ResumeLayout(false)
        Me.ExpandablePanel3.ResumeLayout(false)
        Me.ExpandablePanel2.ResumeLayout(false)
        Me.ExpandablePanel1.ResumeLayout(false)
        Me.PageSliderPage1.ResumeLayout(false)
        Me.pnlJogun.ResumeLayout(false)
        Me.pnlJogun.PerformLayout
        Me.pnlIng.ResumeLayout(false)
        Me.PageSliderPage3.ResumeLayout(false)
        Me.PanelEx3.ResumeLayout(false)
        CType(Me.sprList2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprList2_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprList,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprList_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlAnly.ResumeLayout(false)
        Me.pnlAnly.PerformLayout
        CType(Me.sTabSub,System.ComponentModel.ISupportInitialize).EndInit
        Me.sTabSub.ResumeLayout(false)
        Me.SuperTabControlPanel7.ResumeLayout(false)
        CType(Me.sTabGo,System.ComponentModel.ISupportInitialize).EndInit
        Me.sTabGo.ResumeLayout(false)
        Me.SuperTabControlPanel8.ResumeLayout(false)
        CType(Me.stabJung,System.ComponentModel.ISupportInitialize).EndInit
        Me.stabJung.ResumeLayout(false)
        CType(Me.sTabMain,System.ComponentModel.ISupportInitialize).EndInit
        Me.sTabMain.ResumeLayout(false)
        Me.SuperTabControlPanel50.ResumeLayout(false)
        CType(Me.Spread21,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr21_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel48.ResumeLayout(false)
        CType(Me.Spread11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr11_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel32.ResumeLayout(false)
        CType(Me.Spread996,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr996_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel9.ResumeLayout(false)
        CType(Me.Spread992,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr992_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel29.ResumeLayout(false)
        CType(Me.Spread993,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr993_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel35.ResumeLayout(false)
        CType(Me.Spread994,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr994_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel49.ResumeLayout(false)
        CType(Me.Spread995,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr995_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel23.ResumeLayout(false)
        CType(Me.Spread991,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spr991_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelEx2.ResumeLayout(false)
        Me.pnlGood.ResumeLayout(false)
        Me.PageSliderPage4.ResumeLayout(false)
        Me.PanelEx5.ResumeLayout(false)
        Me.pnlGoodSub.ResumeLayout(false)
        Me.pnlGoodSub.PerformLayout
        CType(Me.sprGoodSub,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGoodSub_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGoodSub_Sheet2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGoodSub_Sheet3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGood,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGood_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGood_Sheet2,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelEx4.ResumeLayout(false)
        Me.PanelEx4.PerformLayout
        Me.mtpSend.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
