''' <summary>
''' Lets the user pick an RTF letter template from a grid, fill its placeholders with the customer's
''' data, and then either print it or open it in an editor dialog. The grid's template list is
''' loaded when the form opens. Callers set the public customer before showing the dialog, because
''' the address, salutation and names all come from it. Printing and opening both load the selected
''' template by its id and replace the same placeholder tokens with the customer's data.
''' </summary>
Public Class DlgRTFLetter
    Dim w As CWord
    Public dotFileName As String
    Public message As String
    Public subject As String
    ''' <summary>
    ''' Starts as an empty customer, but a caller may replace it or set it to Nothing, so Load
    ''' checks it before using it.
    ''' </summary>
    Public customer As New CCustomerData

    Private Sub XtraForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.RTFTableAdapter.Fill(Me.Sms_pro_templatesDataSet.RTF)
        If Not customer Is Nothing Then
            Me.Briefanrede.Text = Me.customer.briefanrede
            ' In the text box the address lines are separated by vbCrLf, while the letter itself
            ' uses the RTF control word "\line ".
            Me.Adresse.Text = Me.customer.GetAddress(vbCrLf)
        End If


    End Sub
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If RTFTemplates.SelectedRows.Count > 0 Then
            ' Printing happens only while Panel1 is visible, but the dialog closes with OK
            ' whenever a row is selected, printed or not.
            If Panel1.Visible Then
                Dim id As Integer = RTFTemplates.SelectedRows(0).Cells("id").Value
                Dim t As New CRTFTemplate

                t.clear()
                t.id = id
                t.retrieve()
                Dim s As New CSerialRTFLetter()
                s.Message = t.content
                s.Open(False)
                Dim adressBlock As String = customer.GetAddress("\line ")
                ' Placeholders are cleared after Open and before any are added, so every token is
                ' filled only with values from this customer and this template.
                s.ClearPlaceholders()
                s.AddPlaceholder("%adresse%", adressBlock)
                s.AddPlaceholder("%datum%", Format(GlobalCache.Now(), "dd.MM.yyyy"))
                s.AddPlaceholder("%anrede%", customer.letterPhraseWithCreationIfDatafieldIsEmpty)
                s.AddPlaceholder("%betreff%", t.subject)
                s.AddPlaceholder("%vorname%", customer.vorname)
                s.AddPlaceholder("%nachname%", customer.nachname)
                s.printLetter()
                s.Close()
            End If
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub WordTemplates_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles RTFTemplates.CellDoubleClick
        OpenRTF()
    End Sub

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
      

        OpenRTF()
  
    End Sub
    Private Sub OpenRTF()
        Dim s As New CSerialRTFLetter()
        Dim adressenBlock As String = "\line "
        With s

            If RTFTemplates.SelectedRows.Count > 0 Then
                Dim id As Integer = RTFTemplates.SelectedRows(0).Cells("id").Value
                Dim t As New CRTFTemplate

                t.clear()
                t.id = id
                t.retrieve()
                Dim adressBlock = customer.GetAddress(adressenBlock)
                .Message = t.content
                .Open(False)
                .ClearPlaceholders()
                .AddPlaceholder("%adresse%", adressBlock)
                .AddPlaceholder("%datum%", Format(Now, "dd.MM.yyyy"))
                .AddPlaceholder("%anrede%", customer.letterPhraseWithCreationIfDatafieldIsEmpty)
                .AddPlaceholder("%betreff%", t.subject)
                .AddPlaceholder("%vorname%", customer.vorname)
                .AddPlaceholder("%nachname%", customer.nachname)
                .Edit()
            End If
            ' The editor dialog opens even when no row is selected, and it shows the letter's
            ' rtfText as the content.
            Using dlg As New DlgRTFLetterStandAlone()
                dlg.Content.RtfText = s.rtfText
                dlg.ShowDialog()
            End Using


        End With
    End Sub
    ''' <summary>
    ''' Write-only, so callers can show or hide the Open button but cannot read its state back
    ''' through this property.
    ''' </summary>
    Public WriteOnly Property openButtonVisibility() As Boolean
        Set(ByVal value As Boolean)

            cmdOpen.Visible = value
        End Set
    End Property

 
End Class
