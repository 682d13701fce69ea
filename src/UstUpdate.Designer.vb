<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UstUpdate
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.NoPriceChange = New System.Windows.Forms.RadioButton()
        Me.PriceChange = New System.Windows.Forms.RadioButton()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Hinweis = New System.Windows.Forms.ToolTip(Me.components)
        Me.Einstellungen = New System.Windows.Forms.GroupBox()
        Me.Header = New System.Windows.Forms.Label()
        Me.EdVatMin = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EdVatMax = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.labVatMinBefore = New System.Windows.Forms.Label()
        Me.labVatMaxBefore = New System.Windows.Forms.Label()
        Me.Einstellungen.SuspendLayout()
        CType(Me.EdVatMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EdVatMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NoPriceChange
        '
        Me.NoPriceChange.AutoSize = True
        Me.NoPriceChange.Checked = True
        Me.NoPriceChange.Location = New System.Drawing.Point(17, 27)
        Me.NoPriceChange.Name = "NoPriceChange"
        Me.NoPriceChange.Size = New System.Drawing.Size(142, 17)
        Me.NoPriceChange.TabIndex = 0
        Me.NoPriceChange.TabStop = True
        Me.NoPriceChange.Text = "Keine Preisanpassungen"
        Me.Hinweis.SetToolTip(Me.NoPriceChange, "Die Brutto-Preise der Dienstleistungen und Produkte bleiben" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gleich. Sie können Ihren Kunden aber einen" & _
        " Rabatt beim " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kassieren gewähren (in Kasse Rabatt hinzufügen - z.B. 2% ).")
        Me.NoPriceChange.UseVisualStyleBackColor = True
        '
        'PriceChange
        '
        Me.PriceChange.AutoSize = True
        Me.PriceChange.Location = New System.Drawing.Point(17, 50)
        Me.PriceChange.Name = "PriceChange"
        Me.PriceChange.Size = New System.Drawing.Size(181, 17)
        Me.PriceChange.TabIndex = 1
        Me.PriceChange.Text = "Preislisten automatisch anpassen"
        Me.Hinweis.SetToolTip(Me.PriceChange, "Alle Preise für Dienstleistungen und Produkte werden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatisch angepasst. Die Berechnung erfolgt n" & _
        "ach" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "folgendem Schema:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Neuer Preis = Alter Preis / 1" & _
        ".19 * 1.16")
        Me.PriceChange.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdStart.BackColor = System.Drawing.Color.LightGreen
        Me.cmdStart.Location = New System.Drawing.Point(259, 238)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(75, 35)
        Me.cmdStart.TabIndex = 3
        Me.cmdStart.Text = "START"
        Me.Hinweis.SetToolTip(Me.cmdStart, "Umstellung der MwSt/USt starten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das Fenster schließt sich danach")
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdCancel.Location = New System.Drawing.Point(360, 238)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 35)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Abbruch"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Hinweis
        '
        Me.Hinweis.IsBalloon = True
        Me.Hinweis.ToolTipTitle = "Hinweis zu den Preisen"
        '
        'Einstellungen
        '
        Me.Einstellungen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Einstellungen.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Einstellungen.Controls.Add(Me.NoPriceChange)
        Me.Einstellungen.Controls.Add(Me.PriceChange)
        Me.Einstellungen.Location = New System.Drawing.Point(39, 125)
        Me.Einstellungen.Name = "Einstellungen"
        Me.Einstellungen.Size = New System.Drawing.Size(637, 96)
        Me.Einstellungen.TabIndex = 8
        Me.Einstellungen.TabStop = False
        Me.Einstellungen.Text = "Einstellungen"
        '
        'Header
        '
        Me.Header.AutoSize = True
        Me.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Header.Location = New System.Drawing.Point(36, 24)
        Me.Header.Name = "Header"
        Me.Header.Size = New System.Drawing.Size(184, 20)
        Me.Header.TabIndex = 10
        Me.Header.Text = "MwSt/USt Anpassung"
        '
        'EdVatMin
        '
        Me.EdVatMin.Location = New System.Drawing.Point(210, 59)
        Me.EdVatMin.Name = "EdVatMin"
        Me.EdVatMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EdVatMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EdVatMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EdVatMin.Size = New System.Drawing.Size(67, 20)
        Me.EdVatMin.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Kleiner MwSt Satz"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(296, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "gültig für Zeitschriften, Getränke etc."
        '
        'EdVatMax
        '
        Me.EdVatMax.Location = New System.Drawing.Point(210, 84)
        Me.EdVatMax.Name = "EdVatMax"
        Me.EdVatMax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EdVatMax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EdVatMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EdVatMax.Size = New System.Drawing.Size(67, 20)
        Me.EdVatMax.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Voller MwSt Satz"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(296, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(285, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "normaler Ust/MwSt Satz für Produkte und Dienstleistungen"
        '
        'labVatMinBefore
        '
        Me.labVatMinBefore.AutoSize = True
        Me.labVatMinBefore.Location = New System.Drawing.Point(130, 62)
        Me.labVatMinBefore.Name = "labVatMinBefore"
        Me.labVatMinBefore.Size = New System.Drawing.Size(25, 13)
        Me.labVatMinBefore.TabIndex = 13
        Me.labVatMinBefore.Text = "123"
        '
        'labVatMaxBefore
        '
        Me.labVatMaxBefore.AutoSize = True
        Me.labVatMaxBefore.Location = New System.Drawing.Point(130, 87)
        Me.labVatMaxBefore.Name = "labVatMaxBefore"
        Me.labVatMaxBefore.Size = New System.Drawing.Size(25, 13)
        Me.labVatMaxBefore.TabIndex = 13
        Me.labVatMaxBefore.Text = "123"
        '
        'UstUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 285)
        Me.Controls.Add(Me.labVatMaxBefore)
        Me.Controls.Add(Me.labVatMinBefore)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EdVatMax)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EdVatMin)
        Me.Controls.Add(Me.Header)
        Me.Controls.Add(Me.Einstellungen)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdStart)
        Me.Name = "UstUpdate"
        Me.Text = "Salonpilot - Corona MwSt/USt Anpassung - DEUTSCHLAND"
        Me.Einstellungen.ResumeLayout(False)
        Me.Einstellungen.PerformLayout()
        CType(Me.EdVatMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EdVatMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NoPriceChange As System.Windows.Forms.RadioButton
    Friend WithEvents PriceChange As System.Windows.Forms.RadioButton
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Hinweis As System.Windows.Forms.ToolTip
    Friend WithEvents Einstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents Header As System.Windows.Forms.Label
    Friend WithEvents EdVatMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EdVatMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labVatMinBefore As System.Windows.Forms.Label
    Friend WithEvents labVatMaxBefore As System.Windows.Forms.Label
End Class
