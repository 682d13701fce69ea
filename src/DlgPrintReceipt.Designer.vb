<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPrintReceipt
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPrintReceipt))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.BitmapPreview = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.nextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.prevButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageCountLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BitmapPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'BitmapPreview
        '
        Me.BitmapPreview.Location = New System.Drawing.Point(0, 0)
        Me.BitmapPreview.Name = "BitmapPreview"
        Me.BitmapPreview.Size = New System.Drawing.Size(400, 564)
        Me.BitmapPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BitmapPreview.TabIndex = 1
        Me.BitmapPreview.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(64, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "/"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.BitmapPreview)
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 37)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(412, 567)
        Me.XtraScrollableControl1.TabIndex = 5
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 654)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(33, 15)
        Me.SimpleButton1.TabIndex = 6
        Me.SimpleButton1.Text = "SimpleButton1"
        Me.SimpleButton1.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(160, 620)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(92, 39)
        Me.cmdPrint.TabIndex = 7
        Me.cmdPrint.Text = "Drucken"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.Location = New System.Drawing.Point(316, 620)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(84, 39)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "Fertig"
        Me.Cancel_Button.Visible = False
        '
        'nextButton
        '
        Me.nextButton.Image = CType(resources.GetObject("nextButton.Image"), System.Drawing.Image)
        Me.nextButton.Location = New System.Drawing.Point(101, 6)
        Me.nextButton.Name = "nextButton"
        Me.nextButton.Size = New System.Drawing.Size(32, 25)
        Me.nextButton.TabIndex = 9
        '
        'prevButton
        '
        Me.prevButton.Image = CType(resources.GetObject("prevButton.Image"), System.Drawing.Image)
        Me.prevButton.Location = New System.Drawing.Point(5, 6)
        Me.prevButton.Name = "prevButton"
        Me.prevButton.Size = New System.Drawing.Size(32, 25)
        Me.prevButton.TabIndex = 10
        '
        'PageLabel
        '
        Me.PageLabel.Location = New System.Drawing.Point(46, 13)
        Me.PageLabel.Name = "PageLabel"
        Me.PageLabel.Size = New System.Drawing.Size(12, 13)
        Me.PageLabel.TabIndex = 11
        Me.PageLabel.Text = "99"
        '
        'PageCountLabel
        '
        Me.PageCountLabel.Location = New System.Drawing.Point(81, 13)
        Me.PageCountLabel.Name = "PageCountLabel"
        Me.PageCountLabel.Size = New System.Drawing.Size(12, 13)
        Me.PageCountLabel.TabIndex = 12
        Me.PageCountLabel.Text = "99"
        '
        'DlgPrintReceipt
        '
        Me.AcceptButton = Me.cmdPrint
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(413, 681)
        Me.Controls.Add(Me.PageCountLabel)
        Me.Controls.Add(Me.PageLabel)
        Me.Controls.Add(Me.prevButton)
        Me.Controls.Add(Me.nextButton)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgPrintReceipt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drucke Kassenbon"
        CType(Me.BitmapPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BitmapPreview As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents prevButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCountLabel As DevExpress.XtraEditors.LabelControl
End Class
