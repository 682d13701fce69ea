<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgKundensuche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgKundensuche))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.edZIP = New DevExpress.XtraEditors.TextEdit()
        Me.edCity = New DevExpress.XtraEditors.TextEdit()
        Me.edFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.edFamilyName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.accept = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.KundenListe = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.edZIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFamilyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.KundenListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.edZIP)
        Me.GroupControl1.Controls.Add(Me.edCity)
        Me.GroupControl1.Controls.Add(Me.edFirstName)
        Me.GroupControl1.Controls.Add(Me.edFamilyName)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 18)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1064, 98)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filter"
        '
        'edZIP
        '
        Me.edZIP.Location = New System.Drawing.Point(710, 44)
        Me.edZIP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edZIP.Name = "edZIP"
        Me.edZIP.Size = New System.Drawing.Size(75, 26)
        Me.edZIP.TabIndex = 2
        '
        'edCity
        '
        Me.edCity.Location = New System.Drawing.Point(867, 44)
        Me.edCity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCity.Name = "edCity"
        Me.edCity.Size = New System.Drawing.Size(178, 26)
        Me.edCity.TabIndex = 3
        '
        'edFirstName
        '
        Me.edFirstName.Location = New System.Drawing.Point(428, 44)
        Me.edFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edFirstName.Name = "edFirstName"
        Me.edFirstName.Size = New System.Drawing.Size(190, 26)
        Me.edFirstName.TabIndex = 1
        '
        'edFamilyName
        '
        Me.edFamilyName.Location = New System.Drawing.Point(120, 44)
        Me.edFamilyName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edFamilyName.Name = "edFamilyName"
        Me.edFamilyName.Size = New System.Drawing.Size(190, 26)
        Me.edFamilyName.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(820, 48)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(29, 19)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Ort:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(660, 48)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(32, 19)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "PLZ:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(336, 48)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 19)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Vorname:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 48)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 19)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nachname:"
        '
        'cancel
        '
        Me.cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancel.Image = CType(resources.GetObject("cancel.Image"), System.Drawing.Image)
        Me.cancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cancel.Location = New System.Drawing.Point(942, 591)
        Me.cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(105, 68)
        Me.cancel.TabIndex = 2
        Me.cancel.Text = "Abbruch"
        '
        'accept
        '
        Me.accept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.accept.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.accept.Image = CType(resources.GetObject("accept.Image"), System.Drawing.Image)
        Me.accept.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.accept.Location = New System.Drawing.Point(828, 591)
        Me.accept.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.accept.Name = "accept"
        Me.accept.Size = New System.Drawing.Size(105, 68)
        Me.accept.TabIndex = 1
        Me.accept.Text = "Übernehmen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.KundenListe)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1065, 567)
        Me.PanelControl1.TabIndex = 0
        '
        'KundenListe
        '
        Me.KundenListe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.KundenListe.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.KundenListe.Location = New System.Drawing.Point(0, 132)
        Me.KundenListe.MainView = Me.GridView1
        Me.KundenListe.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.KundenListe.Name = "KundenListe"
        Me.KundenListe.Size = New System.Drawing.Size(1064, 434)
        Me.KundenListe.TabIndex = 1
        Me.KundenListe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.KundenListe
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'DlgKundensuche
        '
        Me.AcceptButton = Me.accept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cancel
        Me.ClientSize = New System.Drawing.Size(1065, 676)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.accept)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgKundensuche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kundensuche"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.edZIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFamilyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.KundenListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edZIP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edFamilyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents accept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents KundenListe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents edCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
