''' <summary>
''' A dialog for entering an expense price with its contra account and VAT rate. The price in
''' dbPrice is read as gross or net, depending on the radio buttons, and is converted through the
''' chosen VAT percentage into gross, net and VAT amounts. Those amounts are kept in fields and
''' shown in labels, and calcPrices reruns whenever the price, the rate or the radio choice changes.
''' Callers set brutto and mwst before showing: Load fills the account and rate lists, Shown pushes
''' the preset values into the editors, and OK closes only when the account text is a positive
''' number. The two account editors mirror each other through the lusema flag, and picking an
''' account preselects its VAT rate.
''' </summary>
Public Class DlgExpensePrice
    ''' <summary>
    ''' Holds the rate's index, not its value, because the VAT editor is given this number in both
    ''' Load and Shown.
    ''' </summary>
    Protected myVATvalue As Integer
    Private br As Decimal
    Private ne As Decimal
    Private m As Decimal
    ''' <summary>
    ''' Set while one account editor writes to the other, so that their change handlers do not keep
    ''' calling each other.
    ''' </summary>
    Private lusema As Boolean
    ''' <summary>
    ''' A value set before showing becomes the starting price through Shown; read after OK, it
    ''' returns the gross amount that calcPrices last worked out.
    ''' </summary>
    Friend Property brutto() As Decimal
        Get
            Return br
        End Get
        Set(ByVal value As Decimal)
            br = value
        End Set
    End Property
    'wert aus tabelle holen, nicht index
    Friend WriteOnly Property mwst As Integer
        Set(ByVal value As Integer)
            myVATvalue = GlobalCache.VatSkr.vatDataByValue(value).index
        End Set
    End Property
    Friend ReadOnly Property VATpercent As Decimal
        Get
            ' The rate is parsed from the editor text, so "7%" gives Mid "7" and Val 7. Text
            ' without a trailing % leaves 0, and any exception is swallowed, which also gives 0.
            VATpercent = 0
            Try
                If VAT.Text.Contains("%") Then
                    VATpercent = Val(Mid(VAT.Text, 1, VAT.Text.Length - 1))
                End If
            Catch ex As Exception
            End Try
        End Get
    End Property
    'Artikel Gegenkonto
    Friend Property contraAccount As String
        Get
            Return edAccount.EditValue
        End Get
        Set(ByVal value As String)
            edAccount.EditValue = value
        End Set
    End Property
    'sichtbarkeit des Buttons Artikelsuche setzen
    Friend WriteOnly Property searchArticleButtonOn As Boolean
        Set(ByVal value As Boolean)
            cmdSearchArticle.Visible = value
        End Set
    End Property
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        dbPrice.EditValue = 0.0
        myVATvalue = 0
        ' The article search stays hidden unless a caller switches it on after construction.
        searchArticleButtonOn = False
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Val turns non-numeric text such as "abc" into 0, so that text is rejected. Setting
        ' DialogResult to None keeps the dialog open.
        If edAccount.Text <> "" AndAlso Val(edAccount.Text) > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Das Konto muss einen gültigen Eintrag besitzen!", , "Hinweis")
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgPreis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both lists are limited to the current cash account's frame and are filled before
        ' VAT.EditValue is set, so that the stored index finds its entry.
        SkrTableAdapter1.FillByAccountFrameAndChosen(Sms_pro_creditDataSet1.skr, CCashAccount.CurrentCashAccount.accountFrame, False)

        Mwst_satzTableAdapter.FillByAccountFrame(Sms_pro_systemDataSet.mwst_satz, CCashAccount.CurrentCashAccount.accountFrame)

        VAT.EditValue = myVATvalue
    End Sub

    Private Sub bruttonetto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobrutto.CheckedChanged, radionetto.CheckedChanged
        calcPrices()
    End Sub

    Private Sub dbPreis_EditValueChanged(sender As Object, e As System.EventArgs) Handles dbPrice.EditValueChanged
        calcPrices()
    End Sub

    Private Sub calcPrices()
        If Not dbPrice.EditValue Is Nothing Then
            Dim stz As Decimal = VATpercent
            ' At 19% the factor is 1.19. A gross of 11.90 gives a net of 10.00, and a net of 10.00
            ' gives a gross of 11.90, with each result rounded to cents.
            Dim faktor As Decimal = CDec(1) + stz / 100
            If radiobrutto.Checked Then 'brutto ->netto
                br = Math.Round(dbPrice.EditValue, 2)
                ne = Math.Round(br / faktor, 2)
            Else 'netto ->brutto
                ne = Math.Round(dbPrice.EditValue, 2)
                br = Math.Round(ne * faktor, 2)
            End If

            ' The VAT amount always comes from the gross figure, whichever direction was entered.
            m = Math.Round(CVatData.calcVat(stz, br), 2)
        Else
            ' An empty price sets all three amounts to zero rather than keeping old ones.
            br = 0
            ne = 0
            m = 0
        End If

        paintinfo()
    End Sub

    Private Sub VAT_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VAT.EditValueChanged
        calcPrices()
    End Sub

    Private Sub paintinfo()
        lbrutto.Text = String.Format("{0:C}", br)
        lnetto.Text = String.Format("{0:C}", ne)
        lmwst.Text = String.Format("{0:C}", m)
    End Sub

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Object = 0

    End Sub

    Private Sub DlgPrice_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Setting the price fires its change event, so the labels are recalculated from the preset
        ' gross value.
        dbPrice.EditValue = br
        VAT.EditValue = myVATvalue
        If cmdSearchArticle.Visible Then
            dbBeschreibung.Focus()
        End If
    End Sub

    Private Sub dbPrice_EditValueChanged(sender As Object, e As System.EventArgs)
        calcPrices()
    End Sub

    Private Sub edAccountLU_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles edAccountLU.EditValueChanged
        If Not lusema Then
            ' The flag is raised before the copy, so the edAccount handler does not write the
            ' value back.
            lusema = True
            edAccount.EditValue = edAccountLU.EditValue
            lusema = False
        End If
    End Sub

    Private Sub edAccount_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles edAccount.EditValueChanged
        If Not lusema Then
            lusema = True
            edAccountLU.EditValue = edAccount.EditValue
            ' If the lookup does not hold the typed account, it is cleared instead of showing a
            ' stale entry.
            If edAccountLU.EditValue <> edAccount.EditValue Then
                edAccountLU.EditValue = Nothing
            End If
            lusema = False
        End If
        'Code für das Setzen des zugehörigen VatSatzes in der KombiBox
        Dim v = GlobalCache.VatSkr.SkrTable.GetVATvalueFromAccount(edAccount.Text)
        ' A result of 0 means the account has no rate, so the current selection stays. Otherwise
        ' setting VAT.Text triggers a recalculation.
        If v <> 0 Then
            Dim data As CVatData = GlobalCache.VatSkr.vatDataByValue(v)
            VAT.Text = data.vatText
            VAT.ClosePopup()
            VAT.Refresh()
        End If

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchArticle.Click
        FindArticle()
    End Sub

    Private Sub FindArticle()
        Dim m_objScan As New CScan

        Dim m_sScanString As String = ""      'Ergebnis des Barcode-Scans
        Dim m_sArticleID As String            'erkannte EAN-Nummer

        Dim m_bScanokay As Boolean = False    'hat Scan funktioniert
        Dim m_sError As String = ""           'Fehlereinblendung
        Dim m_nPosition As Integer = 0        'Bearbeitungszweig 1 OK 2 Eingabe

        Dim m_dlg As New DlgFindArticle
        Try
            ' Article data is used only after OK with a non-empty ID, and the search dialog is
            ' disposed on every path.
            If m_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                m_sArticleID = m_dlg.articleID
                If m_sArticleID <> "" Then
                    Dim x As New CArticleData
                    x.retrieveByEAN(m_sArticleID)
                    dbBeschreibung.Text = m_sArticleID & " " & x.name
                    ' Setting the price recalculates the amounts, and setting the contra account
                    ' also preselects that account's VAT rate.
                    dbPrice.EditValue = x.price

                    ' Article VAT code 1 picks product expense account 1, and any other code picks
                    ' account 2.
                    If x.vat = 1 Then
                        contraAccount = CVatBusinessLogic.ExpenseAccountProduct(1)
                    Else
                        contraAccount = CVatBusinessLogic.ExpenseAccountProduct(2)
                    End If

                End If

            End If
        Finally
            m_dlg.Dispose()
        End Try
    End Sub

    Private Sub dbPrice_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dbPrice.Validating
        ' A negative price cancels validation, which keeps the user in the price editor.
        If dbPrice.EditValue < 0 Then
            e.Cancel = True
        End If
    End Sub
End Class
