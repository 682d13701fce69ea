' Collects one free-priced sale line in a modal dialog: price, VAT rate, product kind with its
' group or account, a description and an optional scanned barcode. Changing the price, the
' gross/net choice or the VAT rate runs calcPrices, which derives br, ne and m and shows them
' through paintinfo. The caller reads the outcome through the Friend properties after the dialog
' closes. OK means use the entered line, Cancel means abort, and Retry means an article was
' created or a barcode was linked, with ArtNo holding its article number. Load fills the lookup
' tables and then applies the controls for the selected kind.
Imports Gma.QrCodeNet.Encoding
Imports System.Drawing.Imaging

Public Class DlgFreePrice
    Private balloon As CMsgBallon

    ''' <summary>
    ''' Kept in step with the VAT control by VATset and VAT_EditValueChanged; Load writes it back
    ''' into the control after the rate table has been filled.
    ''' </summary>
    Protected myVATvalue As Decimal
    ''' <summary>
    ''' br, ne and m are written by calcPrices, and br also by the Brutto setter. br includes VAT,
    ''' ne excludes it, and m is the tax from CVatData.calcVat.
    ''' </summary>
    Private br As Decimal
    Private ne As Decimal
    Private m As Decimal
    Private sum As Decimal
    Private bcn As String
    ''' <summary>
    ''' Set only on the create and link paths, just before the dialog closes with Retry.
    ''' </summary>
    Private aNo As String

    Friend ReadOnly Property ArtNo() As String
        Get
            Return aNo
        End Get
    End Property

    Friend WriteOnly Property PriceEnable() As Boolean
        Set(ByVal value As Boolean)
            PanelPrice.Enabled = value
        End Set
    End Property

    Friend Property Barcode() As String
        Get
            Return bcn
        End Get
        Set(ByVal value As String)
            ' The raw string is kept even when CBarCode does not recognise it, so the non-empty
            ' checks in New and in the kind handler test the raw value while Code stays blank.
            bcn = value
            Dim newbarc As New CBarCode(bcn)
            If newbarc.IsBarcode Then
                Code.Text = newbarc.getCode()
            Else
                Code.Text = ""
            End If
        End Set
    End Property

    Friend Property Brutto() As Decimal
        Get
            Return br
        End Get
        Set(ByVal value As Decimal)
            br = value
        End Set
    End Property

    Friend Property VATset() As Decimal
        Get
            Return myVATvalue
        End Get
        Set(ByVal value As Decimal)
            myVATvalue = value
            VAT.EditValue = myVATvalue
        End Set
    End Property

    Friend ReadOnly Property VATpercent() As Decimal
        Get
            ' Expects text ending in "%": "19%" becomes "19" through Mid and 19 through Val. Text
            ' without "%" or any exception yields 0.
            VATpercent = 0
            Try
                If VAT.Text.Contains("%") Then
                    VATpercent = Val(Mid(VAT.Text, 1, VAT.Text.Length - 1))
                End If
            Catch ex As Exception

            End Try
        End Get
    End Property

    Friend ReadOnly Property Amount() As Decimal
        Get
            Return dbAmount.EditValue
        End Get
    End Property

    Friend ReadOnly Property Description() As String
        Get
            Return dbDescription.Text
        End Get
    End Property

    Friend ReadOnly Property Productkind() As Integer
        Get
            Return edProductKind.EditValue
        End Get
    End Property

    Friend ReadOnly Property Productgroup() As Integer
        Get
            ' Kind 0 uses the service group and kind 1 the article group. Any other kind,
            ' including account kind 6, reports group 0.
            Select Case Productkind
                Case 0
                    Return dbServiceGroup.EditValue
                Case 1
                    Return dbArticleGroup.EditValue
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Friend ReadOnly Property ProductgroupName() As String
        Get
            Select Case Productkind
                Case 0
                    Return dbServiceGroup.Text
                Case 1
                    Return dbArticleGroup.Text
                Case Else
                    Return "Sondereinnahme"
            End Select
        End Get
    End Property

    Friend ReadOnly Property Account() As String
        Get
            ' Filled only for kind 6. IIf evaluates both branches, so the account EditValue is
            ' read for every kind.
            Account = IIf(Productkind = 6, dbAccountGroup.EditValue, "")
        End Get
    End Property

    Public Sub New(ByVal _barcode As String)
        InitializeComponent()
        myVATvalue = 0D
        Me.Barcode = _barcode
        ' Both buttons appear only with a barcode. The kind handler can hide the create button
        ' again later.
        If Me.Barcode <> "" Then
            CreateArticle_Button.Visible = True
            UpdateBarcode_Button.Visible = True
        End If
    End Sub

    Private Function CheckGroup() As Boolean
        ' Only kinds 0 and 1 require a group; kind 6 passes without any account check.
        If ((dbArticleGroup.EditValue Is Nothing) And (Productkind = 1)) Or ((dbServiceGroup.EditValue Is Nothing) And (Productkind = 0)) Then
            Dim msgstr As String = "Sie müssen eine "
            If Productkind = 1 Then
                msgstr += "Produktgruppe "
            Else : msgstr += "Dienstleistungsgruppe "
            End If
            msgstr += "angeben."
            MsgBox(msgstr, , "Achtung")
            Return False
        Else : Return True
        End If
    End Function

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        If CheckGroup() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CreateArticle_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CreateArticle_Button.Click
        If CheckGroup() Then
            ' ean is filled only if the user agrees to use the barcode as article number, but bnc
            ' always gets the barcode.
            Dim anewarticle As New CArticleData
            If MsgBox("Möchten Sie den Barcode als Artikelnummer verwenden?", _
                      MsgBoxStyle.YesNo, "Artikelnummer leer") = MsgBoxResult.Yes Then
                anewarticle.ean = Barcode
            Else : anewarticle.ean = ""
            End If
            anewarticle.bnc = Barcode
            anewarticle.vat = VATset
            anewarticle.name = Description
            anewarticle.price = Brutto
            anewarticle.groupid = Productgroup
            anewarticle.groupname = ProductgroupName
            anewarticle.onStock = False
            anewarticle.insert()

            ' A positive id is taken as a successful insert. The article number is then looked up
            ' again by barcode.
            If anewarticle.id > 0 Then
                aNo = CArticle.Create.FindEANByBarcode(anewarticle.bnc)
                Me.DialogResult = Windows.Forms.DialogResult.Retry
                Me.Close()
            Else
                MsgBox("Der Artikel konnte leider nicht angelegt werden. " + vbCrLf + _
                       "Bitte legen Sie ihn direkt in der Artikelverwaltung an.", MsgBoxStyle.OkOnly, "Hinweis")
                ' On failure the dialog still closes with OK, so the caller goes on with the
                ' free-priced line.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub DlgFreePrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The VAT rates and chosen accounts are limited to the current cash account's account
        ' frame.
        Mwst_satzTableAdapter.FillByAccountFrame(Sms_pro_systemDataSet.mwst_satz, CCashAccount.CurrentCashAccount.accountFrame)
        Dienstleistung_typ_luTableAdapter.Fill(Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        Warengruppe_luTableAdapter.Fill(Sms_pro_artikelDataSet.warengruppe_lu)
        SkrTableAdapter.FillByAccountFrameAndChosen(Sms_pro_systemDataSet.skr, CCashAccount.CurrentCashAccount.accountFrame, True)
        ' Restored only after the rate list is filled, so the preset rate can be matched.
        VAT.EditValue = myVATvalue
        ' Called with Nothing arguments to apply the visibility for the initial kind. Kinds other
        ' than 0, 1 and 6 leave the controls unchanged.
        edProductKind_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub edProductKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles edProductKind.SelectedIndexChanged
        Dim b As Boolean = Productkind = 1
        Select Case Productkind
            Case 0
                l4.Visible = False
                l5.Visible = True
                l6.Visible = False
                CreateArticle_Button.Visible = False
                dbServiceGroup.Visible = True
                dbArticleGroup.Visible = False
                dbAccountGroup.Visible = False
            Case 1
                l4.Visible = True
                l5.Visible = False
                l6.Visible = False
                ' The create button is offered only for article kind with a barcode.
                CreateArticle_Button.Visible = CType(IIf(Me.Barcode <> "", True, False), Boolean)
                dbServiceGroup.Visible = False
                dbArticleGroup.Visible = True
                dbAccountGroup.Visible = False
            Case 6
                l4.Visible = False
                l5.Visible = False
                l6.Visible = True
                CreateArticle_Button.Visible = False
                dbServiceGroup.Visible = False
                dbArticleGroup.Visible = False
                dbAccountGroup.Visible = True
        End Select
    End Sub

    Private Sub bruttonetto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles radiobrutto.CheckedChanged, radionetto.CheckedChanged
        calcPrices()
    End Sub

    Private Sub dbPreis_EditValueChanged(sender As Object, e As EventArgs) Handles dbPrice.EditValueChanged
        calcPrices()
    End Sub

    Private Sub calcPrices()
        ' Example: gross 11.90 at "19%" gives a multiplicand of 1.19 and net 10.00. Net 10.00
        ' gives gross 11.90. A cleared price resets all three values to zero, while a missing VAT
        ' value keeps the previous ones.
        If Not (dbPrice.EditValue Is Nothing) Then
            If Not (VAT.EditValue Is Nothing) Then
                Dim VATp As Decimal = VATpercent
                Dim VATmultiplicand As Decimal = 1D + (VATp / 100D)

                If radiobrutto.Checked Then
                    br = CDec(dbPrice.EditValue)
                    ne = Math.Round(br / VATmultiplicand, 2)
                Else
                    ne = CDec(dbPrice.EditValue)
                    br = Math.Round(ne * VATmultiplicand, 2)
                End If
                ' The tax is always derived from the gross amount, whichever field was entered.
                m = CVatData.calcVat(VATp, br)
            End If
        Else
            br = 0
            ne = 0
            m = 0
        End If
        paintinfo()
    End Sub

    Private Sub VAT_EditValueChanged(sender As Object, e As EventArgs) Handles VAT.EditValueChanged
        ' Stored before recalculating, so VATset reports the user's choice.
        myVATvalue = VAT.EditValue
        calcPrices()
    End Sub

    Private Sub paintinfo()
        ' The "C" format uses the current culture's currency.
        lbrutto.Text = String.Format("{0:C}", br)
        lnetto.Text = String.Format("{0:C}", ne)
        lmwst.Text = String.Format("{0:C}", m)
    End Sub

    Private Sub SaveAsStandardText_Click(sender As Object, e As EventArgs) Handles SaveAsStandardText.Click
        ' Saves the current description under a fixed profile key.
        CConfiguration.SysSetProfile("Free Price Default Text", Description, "")
    End Sub

    Private Sub UpdateBarcode_Button_Click(sender As Object, e As EventArgs) Handles UpdateBarcode_Button.Click
        Using dlg As New DlgFindArticle
            If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' aNo takes the chosen id even when no article is found, and in that case the
                ' dialog stays open.
                aNo = dlg.articleID
                Dim dtw As CArticleData = CArticle.Create.GetDataByEAN(aNo)
                If Not dtw Is Nothing Then
                    ' When the article number equalled the old barcode, it follows the new barcode
                    ' too. aNo is then the resulting article number.
                    If dtw.bnc = dtw.ean Then
                        dtw.ean = Barcode
                    End If
                    dtw.bnc = Barcode
                    aNo = dtw.ean
                    dtw.update()
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                    Me.Close()
                End If
            End If
        End Using
    End Sub
End Class
