<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTaskReminder
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTaskReminder))
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EdEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.EdToComplete = New DevExpress.XtraEditors.LabelControl()
        Me.EdText = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.EdText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(190, 361)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(105, 68)
        Me.CloseButton.TabIndex = 24
        Me.CloseButton.Text = "Schließen"
        '
        'EdEmployee
        '
        Me.EdEmployee.Appearance.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EdEmployee.Location = New System.Drawing.Point(18, 18)
        Me.EdEmployee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EdEmployee.Name = "EdEmployee"
        Me.EdEmployee.Size = New System.Drawing.Size(176, 45)
        Me.EdEmployee.TabIndex = 25
        Me.EdEmployee.Text = "Mitarbeiter"
        '
        'EdToComplete
        '
        Me.EdToComplete.Appearance.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EdToComplete.Location = New System.Drawing.Point(18, 70)
        Me.EdToComplete.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EdToComplete.Name = "EdToComplete"
        Me.EdToComplete.Size = New System.Drawing.Size(157, 28)
        Me.EdToComplete.TabIndex = 26
        Me.EdToComplete.Text = "Zu erledigen bis:"
        '
        'EdText
        '
        Me.EdText.EditValue = ""
        Me.EdText.Location = New System.Drawing.Point(18, 124)
        Me.EdText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EdText.Name = "EdText"
        Me.EdText.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EdText.Properties.Appearance.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EdText.Properties.Appearance.Options.UseBackColor = True
        Me.EdText.Properties.Appearance.Options.UseFont = True
        Me.EdText.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.EdText.Size = New System.Drawing.Size(438, 219)
        Me.EdText.TabIndex = 27
        '
        'DlgTaskReminder
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(462, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.EdText)
        Me.Controls.Add(Me.EdToComplete)
        Me.Controls.Add(Me.EdEmployee)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgTaskReminder"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Erinnerung"
        CType(Me.EdText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EdEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EdToComplete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EdText As DevExpress.XtraEditors.MemoEdit
End Class
