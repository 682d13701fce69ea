<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsEmployeeSuccess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.EmployeeGrid = New DevExpress.XtraGrid.GridControl()
        Me.EmployeeGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.EmployeeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmployeeGrid
        '
        Me.EmployeeGrid.Location = New System.Drawing.Point(0, 0)
        Me.EmployeeGrid.Name = "EmployeeGrid"
        Me.EmployeeGrid.Size = New System.Drawing.Size(800, 500)
        Me.EmployeeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmployeeGrid.MainView = Me.EmployeeGridView
        '
        'EmployeeGridView
        '
        Me.EmployeeGridView.Name = "EmployeeGridView"
        Me.EmployeeGridView.GridControl = Me.EmployeeGrid
        Me.EmployeeGridView.OptionsBehavior.Editable = False
        '
        'ModStatisticsEmployeeSuccess
        '
        Me.Size = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.EmployeeGrid)
        Me.Name = "ModStatisticsEmployeeSuccess"
        CType(Me.EmployeeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmployeeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents EmployeeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
End Class
