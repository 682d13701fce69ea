<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgZip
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
        Me.displayPanel = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dbNames = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderText = New DevExpress.XtraEditors.LabelControl()
        CType(Me.displayPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.displayPanel.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'displayPanel
        '
        Me.displayPanel.Appearance.BackColor = System.Drawing.Color.White
        Me.displayPanel.Appearance.Options.UseBackColor = True
        Me.displayPanel.Controls.Add(Me.PanelControl1)
        Me.displayPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.displayPanel.Location = New System.Drawing.Point(0, 0)
        Me.displayPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.displayPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.displayPanel.Name = "displayPanel"
        Me.displayPanel.Size = New System.Drawing.Size(527, 62)
        Me.displayPanel.TabIndex = 5
        Me.displayPanel.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.dbNames)
        Me.PanelControl1.Controls.Add(Me.HeaderText)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(519, 53)
        Me.PanelControl1.TabIndex = 3
        '
        'dbNames
        '
        Me.dbNames.Location = New System.Drawing.Point(32, 27)
        Me.dbNames.Name = "dbNames"
        Me.dbNames.Size = New System.Drawing.Size(0, 13)
        Me.dbNames.TabIndex = 1
        '
        'HeaderText
        '
        Me.HeaderText.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderText.Location = New System.Drawing.Point(28, 4)
        Me.HeaderText.Name = "HeaderText"
        Me.HeaderText.Size = New System.Drawing.Size(314, 14)
        Me.HeaderText.TabIndex = 0
        Me.HeaderText.Text = "Sicherheitskopie aller SalonPilot Datenbanken wird erstellt"
        '
        'DlgZip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(527, 62)
        Me.ControlBox = False
        Me.Controls.Add(Me.displayPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgZip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "komprimiere Dateien ..."
        CType(Me.displayPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.displayPanel.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents displayPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbNames As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
