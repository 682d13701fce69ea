' Runs a price-check dialog: the user types or scans a barcode, and pressing Enter parses it with
' CBarCode and looks it up. An article match shows name, entity, price and stock; otherwise the
' barcode is tried as a service, and a warning appears when nothing matches, the input is not a
' barcode or the lookup throws. While typing, three labels show which length band the entry is in.
' The product fields are reset through SetProduct before each lookup and on every failure, so
' stale data never stays on screen.
Imports DevExpress.XtraEditors

Imports Infralution.Licensing
Imports System.IO

Public Class DlgCheckArticlePrice
    ''' <summary>
    ''' Stored when OK is clicked and reapplied on Load, so it only affects a later showing of this
    ''' same instance; Point.Empty means nothing has been stored yet.
    ''' </summary>
    Dim pos As Point

    Public Sub New(Optional AskForAmount As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()

    End Sub
 
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
        pos = Me.Location
    End Sub

    Private Sub checkID(ByVal id As String)
        Warning.Visible = False
        ' Cleared first so a failed or throwing lookup never leaves the previous product on
        ' screen; an exception also shows a warning.
        SetProduct("", "", 0, 0)
        Try
            ' Articles take precedence; only when no article matches is the barcode tried as a
            ' service, where an id greater than zero marks a hit.
            Dim DataPro As CArticleData = CArticle.Create.GetDataByBarcode(id)
            If Not DataPro Is Nothing Then
                SetProduct(DataPro.name, DataPro.entity, DataPro.price, DataPro.stockAmount)
            Else
                Dim DataService As New CServiceData
                DataService.retrieveByBarcode(id)
                If DataService.id > 0 Then
                    ' Services carry no entity or stock, so those fields are shown as empty and
                    ' zero.
                    SetProduct(DataService.name, "", DataService.price, 0)
                Else
                    Warning.Text = "Produkt nicht vorhanden"
                    Warning.Visible = True
                End If
            End If
        Catch ex As Exception
            Warning.Text = "Fehler bei der Abfrage: " & ex.Message
            Warning.Visible = True
        End Try
    End Sub

    Private Sub SetProduct(ByVal _name As String, ByVal entity As String, ByVal price As Decimal, ByVal amount As Decimal)
        prodName.Text = _name
        prodEntity.Text = entity
        prodPrice.EditValue = price
        prodAmount.EditValue = amount
    End Sub


    Private Sub barcodeErfassen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Barcode_hilfe_countryTableAdapter.Fill(Me.Sms_pro_systemDataSet.barcode_hilfe_country)
        If Not pos.IsEmpty Then Me.Location = pos
 
    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        barcodenummer.Text = ""
        ' Resets the dialog for the next scan and returns focus to the barcode box.
        SetProduct("", "", 0, 0)
        barcodenummer.Focus()
        Code.Text = ""
    End Sub

    Private Sub DlgCheckArticlePrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Dim ScanClass = CScan.Create()
        Dim ziffer = ScanClass.GetCode(e.KeyCode)
        ' VB compares Nothing as equal to "", so a Nothing result also reaches the Else branch;
        ' such keys are marked handled unless they are Enter.
        If ziffer IsNot Nothing And ziffer <> "" Then
        Else
            If ziffer = "" Then
                If e.KeyCode <> Keys.Enter Then
                    e.Handled = True
                End If
            End If


        End If
    End Sub

    Private Sub barcodenummer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barcodenummer.TextChanged
        Dim Laenge = barcodenummer.Text.Length
        ' Clearing the box also clears the shown code.
        If Laenge = 0 Then Code.Text = ""
        L1.ForeColor = Color.Black
        L2.ForeColor = Color.Black
        L3.ForeColor = Color.Black
        ' Every label is first reset to black, then one band turns red: lengths 0–2 mark L1, 3–6
        ' mark L2, and 7 or more mark L3. For example, 5 characters turn L2 red.
        Select Case Laenge
            Case 0 To 2
                L1.ForeColor = Color.Red

            Case 3 To 6
                L2.ForeColor = Color.Red
            Case Else
                L3.ForeColor = Color.Red

        End Select

    End Sub


    Private Sub barcodenummer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles barcodenummer.KeyUp

        If e.KeyCode = Keys.Enter Then
            Dim Laenge = barcodenummer.Text.Length
            Warning.Visible = False

            ' OK is enabled on every Enter, whatever the lookup result.
            OK_Button.Enabled = True
            Dim barc = New CBarCode(barcodenummer.Text)
            If barc.IsBarcode Then
                Code.Text = barc.Code
                ' A 13-character entry must equal the number CBarCode derives, or it is rejected
                ' without a lookup; shorter entries are looked up by the derived FullNumber rather
                ' than the typed text.
                If barcodenummer.Text <> barc.FullNumber And Laenge = 13 Then
                    Warning.Text = "Barcode falsch"
                    Warning.Visible = True
                    SetProduct("", "", 0, 0)
                Else
                    checkID(barc.FullNumber)
                End If
            Else
                Warning.Text = "kein Barcode"
                Warning.Visible = True
                SetProduct("", "", 0, 0)
            End If
        End If
    End Sub
End Class
