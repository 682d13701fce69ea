''' <summary>
''' Lets the user pick an inventory record either to open or to delete. The constructor passes the
''' mode to DialogFunction, which relabels the OK button and window title and stores the mode in
''' BState. The Load handler then fills the grid, restricting delete mode to the rows FillByState
''' returns for False. OK and Close set the DialogResult before closing, and the caller then reads
''' selectedInventory.
''' </summary>
Public Class DlgOpenInventory

    Enum ButtonState
        open = 1
        delete = 2
    End Enum

    Public Sub New(_buttonstate As ButtonState)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        DialogFunction = _buttonstate
    End Sub
    ReadOnly Property selectedInventory() As Integer
        Get
            ' Only the first selected row's id counts; with no selection the property returns 0.
            Dim rows As Int32() = GridView1.GetSelectedRows
            If rows.Length > 0 Then
                Dim id As Integer = GridView1.GetRowCellValue(rows(0), "id")
                selectedInventory = id
            Else
                selectedInventory = 0
            End If
        End Get
    End Property
    ''' <summary>
    ''' Set only through DialogFunction, and read in the Load handler to choose which query fills
    ''' the grid.
    ''' </summary>
    Dim BState As ButtonState
    Friend WriteOnly Property DialogFunction() As ButtonState
        Set(ByVal value As ButtonState)
            If value = ButtonState.delete Then
                OKButton.Text = "Löschen"
                Me.Text = "Inventur löschen"
                ' In delete mode Load fills the same table again with the same call, so the grid
                ' shows FillByState's rows either way.
                InventurTableAdapter.FillByState(Sms_pro_artikelDataSet.inventur, False)
                BState = ButtonState.delete
            Else
                OKButton.Text = "Öffnen"
                Me.Text = "Inventur öffnen"
                BState = ButtonState.open
            End If
        End Set
    End Property

    Private Sub DlgOpenInventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If BState = ButtonState.delete Then
            InventurTableAdapter.FillByState(Sms_pro_artikelDataSet.inventur, False)
        Else
            InventurTableAdapter.Fill(Sms_pro_artikelDataSet.inventur)
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
