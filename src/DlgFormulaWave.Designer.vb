<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFormulaWave
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupWave = New DevExpress.XtraEditors.GroupControl()
        Me.LabelDate = New DevExpress.XtraEditors.LabelControl()
        Me.dlgDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.dlgMA = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelType = New DevExpress.XtraEditors.LabelControl()
        Me.dlgType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelTechnique = New DevExpress.XtraEditors.LabelControl()
        Me.dlgTechnique = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelProduct = New DevExpress.XtraEditors.LabelControl()
        Me.dlgProduct = New DevExpress.XtraEditors.TextEdit()
        Me.LabelFixation = New DevExpress.XtraEditors.LabelControl()
        Me.dlgFixation = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPretreatment = New DevExpress.XtraEditors.LabelControl()
        Me.dlgPretreatment = New DevExpress.XtraEditors.TextEdit()
        Me.LabelIntertreatment = New DevExpress.XtraEditors.LabelControl()
        Me.dlgIntertreatment = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAftertreatment = New DevExpress.XtraEditors.LabelControl()
        Me.dlgAftertreatment = New DevExpress.XtraEditors.TextEdit()
        Me.LabelUpperhead = New DevExpress.XtraEditors.LabelControl()
        Me.dlgUpperhead = New DevExpress.XtraEditors.TextEdit()
        Me.LabelBackhead = New DevExpress.XtraEditors.LabelControl()
        Me.dlgBackhead = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSidehead = New DevExpress.XtraEditors.LabelControl()
        Me.dlgSidehead = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCowlicks = New DevExpress.XtraEditors.LabelControl()
        Me.dlgCowlicks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTime = New DevExpress.XtraEditors.LabelControl()
        Me.dlgTime = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.dlgPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.dlgHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelRemark = New DevExpress.XtraEditors.LabelControl()
        Me.dlgRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupWave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgProduct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgFixation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgPretreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgIntertreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgAftertreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgUpperhead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgBackhead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgSidehead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgCowlicks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupWave
        '
        Me.GroupWave.Controls.Add(Me.LabelDate)
        Me.GroupWave.Controls.Add(Me.dlgDate)
        Me.GroupWave.Controls.Add(Me.LabelEmployee)
        Me.GroupWave.Controls.Add(Me.dlgMA)
        Me.GroupWave.Controls.Add(Me.LabelType)
        Me.GroupWave.Controls.Add(Me.dlgType)
        Me.GroupWave.Controls.Add(Me.LabelTechnique)
        Me.GroupWave.Controls.Add(Me.dlgTechnique)
        Me.GroupWave.Controls.Add(Me.LabelProduct)
        Me.GroupWave.Controls.Add(Me.dlgProduct)
        Me.GroupWave.Controls.Add(Me.LabelFixation)
        Me.GroupWave.Controls.Add(Me.dlgFixation)
        Me.GroupWave.Controls.Add(Me.LabelPretreatment)
        Me.GroupWave.Controls.Add(Me.dlgPretreatment)
        Me.GroupWave.Controls.Add(Me.LabelIntertreatment)
        Me.GroupWave.Controls.Add(Me.dlgIntertreatment)
        Me.GroupWave.Controls.Add(Me.LabelAftertreatment)
        Me.GroupWave.Controls.Add(Me.dlgAftertreatment)
        Me.GroupWave.Controls.Add(Me.LabelUpperhead)
        Me.GroupWave.Controls.Add(Me.dlgUpperhead)
        Me.GroupWave.Controls.Add(Me.LabelBackhead)
        Me.GroupWave.Controls.Add(Me.dlgBackhead)
        Me.GroupWave.Controls.Add(Me.LabelSidehead)
        Me.GroupWave.Controls.Add(Me.dlgSidehead)
        Me.GroupWave.Controls.Add(Me.LabelCowlicks)
        Me.GroupWave.Controls.Add(Me.dlgCowlicks)
        Me.GroupWave.Controls.Add(Me.LabelTime)
        Me.GroupWave.Controls.Add(Me.dlgTime)
        Me.GroupWave.Controls.Add(Me.LabelPrice)
        Me.GroupWave.Controls.Add(Me.dlgPrice)
        Me.GroupWave.Controls.Add(Me.dlgHeat)
        Me.GroupWave.Controls.Add(Me.LabelRemark)
        Me.GroupWave.Controls.Add(Me.dlgRemark)
        Me.GroupWave.Location = New System.Drawing.Point(12, 12)
        Me.GroupWave.Name = "GroupWave"
        Me.GroupWave.Size = New System.Drawing.Size(620, 520)
        Me.GroupWave.Text = "Dauerwelle"
        '
        'LabelDate
        '
        Me.LabelDate.Location = New System.Drawing.Point(12, 37)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(150, 20)
        Me.LabelDate.Text = "Datum"
        '
        'dlgDate
        '
        Me.dlgDate.Location = New System.Drawing.Point(170, 34)
        Me.dlgDate.Name = "dlgDate"
        Me.dlgDate.Size = New System.Drawing.Size(200, 26)
        '
        'LabelEmployee
        '
        Me.LabelEmployee.Location = New System.Drawing.Point(12, 67)
        Me.LabelEmployee.Name = "LabelEmployee"
        Me.LabelEmployee.Size = New System.Drawing.Size(150, 20)
        Me.LabelEmployee.Text = "Mitarbeiter"
        '
        'dlgMA
        '
        Me.dlgMA.Location = New System.Drawing.Point(170, 64)
        Me.dlgMA.Name = "dlgMA"
        Me.dlgMA.Size = New System.Drawing.Size(200, 26)
        '
        'LabelType
        '
        Me.LabelType.Location = New System.Drawing.Point(12, 97)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(150, 20)
        Me.LabelType.Text = "Art"
        '
        'dlgType
        '
        Me.dlgType.Location = New System.Drawing.Point(170, 94)
        Me.dlgType.Name = "dlgType"
        Me.dlgType.Size = New System.Drawing.Size(200, 26)
        '
        'LabelTechnique
        '
        Me.LabelTechnique.Location = New System.Drawing.Point(12, 127)
        Me.LabelTechnique.Name = "LabelTechnique"
        Me.LabelTechnique.Size = New System.Drawing.Size(150, 20)
        Me.LabelTechnique.Text = "Technik"
        '
        'dlgTechnique
        '
        Me.dlgTechnique.Location = New System.Drawing.Point(170, 124)
        Me.dlgTechnique.Name = "dlgTechnique"
        Me.dlgTechnique.Size = New System.Drawing.Size(200, 26)
        '
        'LabelProduct
        '
        Me.LabelProduct.Location = New System.Drawing.Point(12, 157)
        Me.LabelProduct.Name = "LabelProduct"
        Me.LabelProduct.Size = New System.Drawing.Size(150, 20)
        Me.LabelProduct.Text = "Produkt"
        '
        'dlgProduct
        '
        Me.dlgProduct.Location = New System.Drawing.Point(170, 154)
        Me.dlgProduct.Name = "dlgProduct"
        Me.dlgProduct.Size = New System.Drawing.Size(430, 26)
        '
        'LabelFixation
        '
        Me.LabelFixation.Location = New System.Drawing.Point(12, 187)
        Me.LabelFixation.Name = "LabelFixation"
        Me.LabelFixation.Size = New System.Drawing.Size(150, 20)
        Me.LabelFixation.Text = "Fixierung"
        '
        'dlgFixation
        '
        Me.dlgFixation.Location = New System.Drawing.Point(170, 184)
        Me.dlgFixation.Name = "dlgFixation"
        Me.dlgFixation.Size = New System.Drawing.Size(430, 26)
        '
        'LabelPretreatment
        '
        Me.LabelPretreatment.Location = New System.Drawing.Point(12, 217)
        Me.LabelPretreatment.Name = "LabelPretreatment"
        Me.LabelPretreatment.Size = New System.Drawing.Size(150, 20)
        Me.LabelPretreatment.Text = "Vorbehandlung"
        '
        'dlgPretreatment
        '
        Me.dlgPretreatment.Location = New System.Drawing.Point(170, 214)
        Me.dlgPretreatment.Name = "dlgPretreatment"
        Me.dlgPretreatment.Size = New System.Drawing.Size(430, 26)
        '
        'LabelIntertreatment
        '
        Me.LabelIntertreatment.Location = New System.Drawing.Point(12, 247)
        Me.LabelIntertreatment.Name = "LabelIntertreatment"
        Me.LabelIntertreatment.Size = New System.Drawing.Size(150, 20)
        Me.LabelIntertreatment.Text = "Zwischenbehandlung"
        '
        'dlgIntertreatment
        '
        Me.dlgIntertreatment.Location = New System.Drawing.Point(170, 244)
        Me.dlgIntertreatment.Name = "dlgIntertreatment"
        Me.dlgIntertreatment.Size = New System.Drawing.Size(430, 26)
        '
        'LabelAftertreatment
        '
        Me.LabelAftertreatment.Location = New System.Drawing.Point(12, 277)
        Me.LabelAftertreatment.Name = "LabelAftertreatment"
        Me.LabelAftertreatment.Size = New System.Drawing.Size(150, 20)
        Me.LabelAftertreatment.Text = "Nachbehandlung"
        '
        'dlgAftertreatment
        '
        Me.dlgAftertreatment.Location = New System.Drawing.Point(170, 274)
        Me.dlgAftertreatment.Name = "dlgAftertreatment"
        Me.dlgAftertreatment.Size = New System.Drawing.Size(430, 26)
        '
        'LabelUpperhead
        '
        Me.LabelUpperhead.Location = New System.Drawing.Point(12, 307)
        Me.LabelUpperhead.Name = "LabelUpperhead"
        Me.LabelUpperhead.Size = New System.Drawing.Size(150, 20)
        Me.LabelUpperhead.Text = "Oberkopf"
        '
        'dlgUpperhead
        '
        Me.dlgUpperhead.Location = New System.Drawing.Point(170, 304)
        Me.dlgUpperhead.Name = "dlgUpperhead"
        Me.dlgUpperhead.Size = New System.Drawing.Size(430, 26)
        '
        'LabelBackhead
        '
        Me.LabelBackhead.Location = New System.Drawing.Point(12, 337)
        Me.LabelBackhead.Name = "LabelBackhead"
        Me.LabelBackhead.Size = New System.Drawing.Size(150, 20)
        Me.LabelBackhead.Text = "Hinterkopf"
        '
        'dlgBackhead
        '
        Me.dlgBackhead.Location = New System.Drawing.Point(170, 334)
        Me.dlgBackhead.Name = "dlgBackhead"
        Me.dlgBackhead.Size = New System.Drawing.Size(430, 26)
        '
        'LabelSidehead
        '
        Me.LabelSidehead.Location = New System.Drawing.Point(12, 367)
        Me.LabelSidehead.Name = "LabelSidehead"
        Me.LabelSidehead.Size = New System.Drawing.Size(150, 20)
        Me.LabelSidehead.Text = "Seiten"
        '
        'dlgSidehead
        '
        Me.dlgSidehead.Location = New System.Drawing.Point(170, 364)
        Me.dlgSidehead.Name = "dlgSidehead"
        Me.dlgSidehead.Size = New System.Drawing.Size(430, 26)
        '
        'LabelCowlicks
        '
        Me.LabelCowlicks.Location = New System.Drawing.Point(12, 397)
        Me.LabelCowlicks.Name = "LabelCowlicks"
        Me.LabelCowlicks.Size = New System.Drawing.Size(150, 20)
        Me.LabelCowlicks.Text = "Wirbel"
        '
        'dlgCowlicks
        '
        Me.dlgCowlicks.Location = New System.Drawing.Point(170, 394)
        Me.dlgCowlicks.Name = "dlgCowlicks"
        Me.dlgCowlicks.Size = New System.Drawing.Size(430, 26)
        '
        'LabelTime
        '
        Me.LabelTime.Location = New System.Drawing.Point(12, 427)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(150, 20)
        Me.LabelTime.Text = "Einwirkzeit (min)"
        '
        'dlgTime
        '
        Me.dlgTime.Location = New System.Drawing.Point(170, 424)
        Me.dlgTime.Name = "dlgTime"
        Me.dlgTime.Size = New System.Drawing.Size(200, 26)
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(12, 457)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(150, 20)
        Me.LabelPrice.Text = "Preis"
        '
        'dlgPrice
        '
        Me.dlgPrice.Location = New System.Drawing.Point(170, 454)
        Me.dlgPrice.Name = "dlgPrice"
        Me.dlgPrice.Size = New System.Drawing.Size(200, 26)
        '
        'dlgHeat
        '
        Me.dlgHeat.Location = New System.Drawing.Point(170, 484)
        Me.dlgHeat.Name = "dlgHeat"
        Me.dlgHeat.Size = New System.Drawing.Size(200, 22)
        Me.dlgHeat.Properties.Caption = "mit Wärme"
        '
        'LabelRemark
        '
        Me.LabelRemark.Location = New System.Drawing.Point(12, 517)
        Me.LabelRemark.Name = "LabelRemark"
        Me.LabelRemark.Size = New System.Drawing.Size(150, 20)
        Me.LabelRemark.Text = "Bemerkung"
        '
        'dlgRemark
        '
        Me.dlgRemark.Location = New System.Drawing.Point(170, 514)
        Me.dlgRemark.Name = "dlgRemark"
        Me.dlgRemark.Size = New System.Drawing.Size(430, 30)
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(412, 544)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 40)
        Me.Ok_Button.Text = "OK"
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(527, 544)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 40)
        Me.Cancel_Button.Text = "Abbruch"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'DlgFormulaWave
        '
        Me.AcceptButton = Me.Ok_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(644, 596)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dauerwellrezeptur"
        Me.Controls.Add(Me.GroupWave)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "DlgFormulaWave"
        CType(Me.GroupWave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgProduct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgFixation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgPretreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgIntertreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgAftertreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgUpperhead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgBackhead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgSidehead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgCowlicks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupWave As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgMA As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelTechnique As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgTechnique As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelProduct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgProduct As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelFixation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgFixation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPretreatment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgPretreatment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelIntertreatment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgIntertreatment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelAftertreatment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgAftertreatment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelUpperhead As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgUpperhead As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelBackhead As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgBackhead As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSidehead As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgSidehead As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCowlicks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgCowlicks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgTime As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dlgHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class
