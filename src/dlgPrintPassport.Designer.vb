<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPrintPassport
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPrintPassport))
        Me.BitmapMitarbeiterKarte = New System.Windows.Forms.PictureBox()
        Me.OpenFile_Dialog = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdFindBackground = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BitmapMitarbeiterKarte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BitmapMitarbeiterKarte
        '
        Me.BitmapMitarbeiterKarte.Location = New System.Drawing.Point(32, 24)
        Me.BitmapMitarbeiterKarte.Margin = New System.Windows.Forms.Padding(4)
        Me.BitmapMitarbeiterKarte.Name = "BitmapMitarbeiterKarte"
        Me.BitmapMitarbeiterKarte.Size = New System.Drawing.Size(753, 489)
        Me.BitmapMitarbeiterKarte.TabIndex = 1
        Me.BitmapMitarbeiterKarte.TabStop = False
        '
        'OpenFile_Dialog
        '
        Me.OpenFile_Dialog.FileName = "OpenFileDialog1"
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BitmapMitarbeiterKarte)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(816, 538)
        Me.PanelControl1.TabIndex = 3
        '
        'cmdFindBackground
        '
        Me.cmdFindBackground.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdFindBackground.Image = CType(resources.GetObject("cmdFindBackground.Image"), System.Drawing.Image)
        Me.cmdFindBackground.Location = New System.Drawing.Point(32, 555)
        Me.cmdFindBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFindBackground.Name = "cmdFindBackground"
        Me.cmdFindBackground.Size = New System.Drawing.Size(166, 57)
        Me.cmdFindBackground.TabIndex = 23
        Me.cmdFindBackground.Text = "Ausweisvorlage"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.Location = New System.Drawing.Point(674, 555)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(126, 58)
        Me.Cancel_Button.TabIndex = 22
        Me.Cancel_Button.Text = "Fertig"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(526, 555)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(138, 58)
        Me.cmdPrint.TabIndex = 21
        Me.cmdPrint.Text = "Drucken"
        '
        'DlgPrintPassport
        '
        Me.AcceptButton = Me.cmdPrint
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(818, 632)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdFindBackground)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgPrintPassport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drucke Mitarbeiterausweis"
        CType(Me.BitmapMitarbeiterKarte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BitmapMitarbeiterKarte As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFile_Dialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdFindBackground As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
End Class
