''' <summary>
''' Dialog for entering a discount on a cash receipt, either as an absolute amount or as a fraction
''' of a chosen receipt total. The caller passes three totals through SetSums and a VAT set key
''' through VATset, and the KindOfSum selector (0, 1 or 2) decides which total Summe reads and
''' writes. Changing the price, the gross/net option or the VAT rate runs calcPrices, which fills
''' br, ne and m and updates the percent field. Editing the percent field instead writes an absolute
''' price back, which runs calcPrices again. OK is refused while the amount exceeds the kind-2
''' total, and afterwards brutto returns the rounded gross amount with its sign flipped.
''' </summary>
Public Class DlgDiscount
	' currently set VAT value
	Protected myVATvalue As Decimal

	''' <summary>
	''' Gross, net and VAT amounts as last computed by calcPrices and displayed by paintinfo.
	''' </summary>
	Private br As Decimal
	Private ne As Decimal
	Private m As Decimal
    ''' <summary>
    ''' Receipt totals for KindOfSum values 2, 1 and 0, which Summe selects between.
    ''' </summary>
    Private sum As Decimal
    Private sumTH As Decimal
    Private sumS As Decimal
    Private ek As Decimal
    ''' <summary>
    ''' VAT set key last assigned through VATset.
    ''' </summary>
    Private vs As Integer
    Private personnelDiscount As Boolean

    Friend ReadOnly Property VATpercent() As Decimal
        Get
            Dim vatValue As Decimal = 0

            Try
                ' Parses the displayed rate: "19%" becomes 19. Text without "%" or any parse error
                ' yields 0.
                If VAT.Text.Contains("%") Then
                    vatValue = Val(Mid(VAT.Text, 1, VAT.Text.Length - 1))
                End If
            Catch ex As Exception

            End Try
            Return vatValue
        End Get
    End Property

    Friend Property sumEK() As Decimal
        Get
            Return System.Math.Round(ek, 2)
        End Get
        Set(ByVal value As Decimal)
            ek = value
            edSumEK.Visible = True
            edSumEK.Text = String.Format("{0:C} (EK)   inkl. MWSt", ek)
        End Set
    End Property

    Friend Property sumVK() As Decimal
        Get
            ' Reads and writes whichever total the current KindOfSum value selects, so the
            ' selector must be set before assigning.
            Return System.Math.Round(Summe, 2)
        End Get
        Set(ByVal value As Decimal)
            Summe = value
            edSUM.Text = String.Format("{0:C} (VK)", Summe)
        End Set
    End Property

    Friend Property brutto() As Decimal
        Get
            ' Sign is flipped: br 5.00 gives -5.00. OK_Button_Click and calcPrices negate it
            ' again.
            Return -1 * System.Math.Round(br, 2)
        End Get
        Set(ByVal value As Decimal)
            br = value
            dbPreis.EditValue = br
        End Set
	End Property

	Friend Property mwst() As Decimal
		Get
			Return System.Math.Round(myVATvalue, 2)
		End Get
		Set(ByVal value As Decimal)
			myVATvalue = value
		End Set
	End Property

    Friend Property VATset() As Integer
        Get
            Return vs
        End Get
        Set(ByVal value As Integer)
            vs = value

            ' The rate amount comes from the lookup by key, while the VAT editor receives the key
            ' itself.
            mwst = CVatBusinessLogic.LookupVAT(vs)
            VAT.EditValue = vs
        End Set
    End Property

    Friend Property Description() As String
        Get
            Return dbBeschreibung.Text
        End Get
        Set(ByVal value As String)
            dbBeschreibung.Text = value
        End Set
    End Property

    Public Sub New(Optional showPersonalDiscount As Boolean = False)
        InitializeComponent()

        Me.personnelDiscount = showPersonalDiscount

        VATLabel.Visible = True
        VAT.Visible = True

        myVATvalue = 0

        ' With personal discount, total kind 1 is forced and the selector is locked.
        If showPersonalDiscount Then
            KindOfSum.EditValue = 1
            KindOfSum.Enabled = False
        Else
            KindOfSum.EditValue = 2
            KindOfSum.Enabled = True
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Always checks against the kind-2 total, whatever kind is selected: br 50 with sum 40
        ' shows the note and keeps the dialog open.
        If (-1 * brutto) > sum Then
            MsgBox("Der Rabatt sollte nicht größer als die Summe des Kassenbelegs sein.", MsgBoxStyle.OkOnly, "Hinweis")
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgPreis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hinzugefügt, um den Mandanten zu filtern
        ' Mono drops the designer's DataMember while the outer binding source has no data source yet
        Me.MwstsatzBindingSource.DataMember = "mwst_satz"
        ' VAT rates are filtered by the current cash account's frame before the editor value is
        ' assigned.
        Me.Mwst_satzTableAdapter.FillByAccountFrame(Me.Sms_pro_systemDataSet.mwst_satz, CCashAccount.CurrentCashAccount.accountFrame)

        VAT.EditValue = myVATvalue

        ' A zero total of the selected kind cancels the dialog straight away on load, so SetSums
        ' or sumVK must be set before showing.
        If Summe = 0 Then
            Dim myMsg = String.Format("Die Summe des Kassenbelegs ist {0:C}. Es können keine Rabatte vergeben werden.", 0.0)
            MsgBox(myMsg, MsgBoxStyle.OkOnly, "Hinweis")

            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub bruttonetto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radionetto.CheckedChanged, radiobrutto.CheckedChanged
        calcPrices()
    End Sub

    Private Sub dbPreis_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        calcPrices()
    End Sub

    Private Sub calcPrices()
        Dim vp = VATpercent

        '1,19
        Dim myFactor = 1 + vp / 100

        If Not dbPreis.EditValue Is Nothing Then
            ' With a 19% rate, gross 11.90 gives net round(11.90 / 1.19) = 10.00, and net 10.00
            ' gives gross 11.90.
            If radiobrutto.Checked Then
                ' brutto/preis
                br = Math.Round(dbPreis.EditValue, 2)
                ne = Math.Round(br / myFactor, 2)
            Else
                ' netto
                ne = Math.Round(dbPreis.EditValue, 2)
                br = Math.Round(ne * myFactor, 2)
            End If
            m = Math.Round(CVatData.calcVat(vp, br), 2)
        Else
            br = 0
            ne = 0
            m = 0
        End If

		' The percent is only rewritten when the user is not editing percent or kind, so that
		' dbPercent_EditValueChanged does not loop back. Discount 5 on total 50 gives 0.1.
		If (Not dbPercent.ContainsFocus) And (Not KindOfSum.ContainsFocus) Then
            If sumVK > 0 Then
                dbPercent.EditValue = (-1 * brutto) / sumVK
            End If
		End If

        paintinfo()
	End Sub

	Private Sub VAT_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		calcPrices()
	End Sub

    Private Sub paintinfo()
        lbrutto.Text = String.Format("{0:C}", br)
        lnetto.Text = String.Format("{0:C}", ne)
        lmwst.Text = String.Format("{0:C}", m)
        edSUM.Text = String.Format("{0:C}", Summe)
    End Sub

    Private Sub DlgPrice_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Sets the VAT editor to key 2 when the dialog is shown, replacing the value from load,
        ' and fires VAT_EditValueChanged_1.
        VAT.EditValue = 2
        dbPreis.Focus()
        dbPreis.SelectAll()
        calcPrices()
    End Sub

    Private Sub dbPrice_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dbPreis.EditValueChanged
        calcPrices()
    End Sub

    Private Sub dbPercent_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dbPercent.EditValueChanged
        ' Reverse direction: percent 0.1 with total 80 sets the price to 8.00, which then runs
        ' calcPrices.
        If (dbPercent.ContainsFocus) Or (KindOfSum.ContainsFocus) Then
            If Summe > 0 Then
                dbPreis.EditValue = Math.Round(Summe * dbPercent.EditValue, 2)
            End If
        End If
	End Sub

    Private Property Summe As Decimal
		Get
			' Values outside 0 to 2 make the getter return 0 and the setter do nothing.
			Select Case KindOfSum.EditValue
				Case 0
					Return sumS
				Case 1
					Return sumTH
				Case 2
					Return sum
			End Select
		End Get
		Set(value As Decimal)
			Select Case KindOfSum.EditValue
                Case 0
                    sumS = value
                Case 1
                    sumTH = value
                Case 2
                    sum = value
            End Select
		End Set
	End Property

	Private Sub KindOfSum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindOfSum.SelectedIndexChanged
		'set absolute price to new percental sum
        dbPreis.EditValue = Math.Round(Summe * dbPercent.EditValue, 2)
    End Sub

	Public Sub SetSums(_sumS As Decimal, _sumTH As Decimal, _sum As Decimal)
        sumS = _sumS
		sumTH = _sumTH
        sum = _sum
    End Sub

    Private Sub VAT_EditValueChanged_1(sender As Object, e As EventArgs) Handles VAT.EditValueChanged
        ' Stores the parsed rate before recalculating, so mwst reflects the edited value.
        myVATvalue = VATpercent
        calcPrices()
    End Sub
End Class
