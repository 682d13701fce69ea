' Dialog for creating or editing a coupon: ReadForm copies the control values into a CCouponData
' object, CheckDialog validates them, and on OK that object inserts or updates the record. One
' constructor starts a new coupon and asks coup for a number. The other loads an existing coupon
' into the controls through the CouponData setter. Setting CouponNo also refreshes the Code128
' text in Code, and every change to the billing value asks for a fresh coupon number. A favorites
' table of descriptions is loaded on Load and reloaded after the favorites are edited or extended.
Imports DevExpress.XtraEditors.Controls

Public Class DlgCoupon
    Inherits DevExpress.XtraEditors.XtraForm
    Private balloon As CMsgBallon
    Friend Property CouponData() As CCouponData
        Get
            Return coup
        End Get

        Set(ByVal Value As CCouponData)
            ' Keeps the passed object itself as coup, then pushes each field into its control, so
            ' later ReadForm calls write back into this object.
            coup = Value
            LookUpEdit1.EditValue = coup.remark
            edRemark.EditValue = coup.remark
            edBillingValue.EditValue = coup.billingValue
            edContainsVat.EditValue = coup.containsVat
            edValidForCustomerID = coup.validForCustomer
            edValidForCustomer.EditValue = coup.validForCustomerName
            edValidDate.EditValue = coup.validDate
            ' Assigned last so the number shown and the barcode text come from the coupon's own
            ' number.
            CouponNo = coup.couponNumber
        End Set
    End Property

    Private coup As New CCouponData

    Friend Property CouponNo() As String
        Get
            Return edCouponNumber.EditValue
        End Get
        Set(ByVal Value As String)
            ' The edit box must be set before Barcode, because the Barcode setter reads CouponNo
            ' from this control and ignores its own argument.
            edCouponNumber.EditValue = Value
            Me.Barcode = Value
        End Set
    End Property

    Friend Property Barcode() As String
        Get
            Return Me.Code.Text
        End Get
        Set(ByVal Value As String)
            ' The text shown in Code is the Code128 form of the current coupon number.
            Dim bc As New CBarCode(CouponNo)
            Me.Code.Text = bc.GetCode128
        End Set
    End Property

    Friend ReadOnly Property Description() As String
        Get
            Return LookUpEdit1.Text
        End Get
    End Property

    Private printed As Boolean = False
    Private _cacc As CCashAccountData
    Protected myVATvalue As Decimal

    ''' <summary>
    ''' Constructor for a new coupon: fills coup from the freshly initialized controls, obtains a
    ''' generated number, and stamps today's selling date.
    ''' </summary>
    Sub New(cacc As CCashAccountData)
        MyBase.new()
        InitializeComponent()
        _cacc = cacc
        myVATvalue = 0
        CreateCouponNumber()
        coup.sellingDate = Today
    End Sub

    Public Sub New(ByRef cdata As CCouponData, cacc As CCashAccountData)
        ' This call is required by the designer.
        MyBase.New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _cacc = cacc
        myVATvalue = 0
        CouponData = cdata
    End Sub

    ''' <summary>
    ''' Copies every control into coup. Selling and remaining value both start equal to the billing
    ''' value, so a new coupon is fully unspent.
    ''' </summary>
    Private Sub ReadForm()
        With coup
            .couponType = 1 'Art.coupon
            .remark = edRemark.EditValue
            .billingValue = edBillingValue.EditValue
            .sellingValue = .billingValue
            .containsVat = edContainsVat.EditValue
            .remainingValue = .billingValue
            .validForCustomer = edValidForCustomerID
            .validForCustomerName = edValidForCustomer.Text
            .validDate = CDate(edValidDate.EditValue)
            .couponNumber = CouponNo
        End With
    End Sub

    ''' <summary>
    ''' Works on coup, not the controls, so ReadForm must run first. Fails when the remark or number
    ''' is empty, the value is zero or negative, or no valid date was set.
    ''' </summary>
    Private Function CheckDialog() As Boolean
        Dim noError As Boolean = True
        With coup
            If .remark = "" OrElse _
            .billingValue <= 0 OrElse _
            .validDate.Equals(Date.MinValue) OrElse _
            .couponNumber = "" Then
                noError = False
            End If
        End With
        Return noError
    End Function

    ''' <summary>
    ''' Order matters: read and validate, then require printing, offer to store the description as a
    ''' favorite, and save. Declining to print leaves the dialog open without saving.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ReadForm()
        If CheckDialog() Then
            coup.remainingValue = coup.billingValue
            ' prüfen, ob der Gutschein gedruckt worden ist
            If Not printed Then
                If MsgBox("Der Gutschein ist noch nicht gedruckt worden. Möchten Sie das nun tun?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    coup.print()
                Else
                    Exit Sub
                End If
            End If

            ' abfragen, ob die Bezeichnung in die Lookup-Tabelle eingetragen werden soll
            If Not coup.existsLookup Then
                If MsgBox("Soll die Bezeichnung als Favorit gespeichert werden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ReadForm()
                    coup.addNameToLookup()
                    Coupon_names_luTableAdapter.Fill(Me.Sms_pro_couponDataSet.coupon_names_lu)
                End If
            End If

            ' daten in die Tabellen übertragen
            If coup.id = 0 Then
                coup.insert()
            Else
                coup.update()
            End If
            ' On a failed save the dialog stays open so the user can retry. Only success returns
            ' OK.
            If coup.hasError Then
                MsgBox(String.Format("Der Gutschein konnte nicht angelegt werden. Grund {0}. {1}. Bitte versuchen Sie es erneut.", coup.errMessage, vbNewLine))
                Exit Sub
            Else
                DialogResult = Windows.Forms.DialogResult.OK
                Close()
            End If
        Else
            checkMessage()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' ReadForm runs first so CreateCouponNumber sees the current form values, and the result is
    ''' shown through CouponNo.
    ''' </summary>
    Private Sub CreateCouponNumber()
        ReadForm()
        coup.CreateCouponNumber()
        CouponNo = coup.couponNumber
    End Sub

    Private Sub DlgCoupon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Coupon_names_luTableAdapter.Fill(Me.Sms_pro_couponDataSet.coupon_names_lu)
        ' A span of 2 makes edValidDateSpan_EditValueChanged set the valid date two years ahead.
        edValidDateSpan.EditValue = 2
    End Sub

    ''' <summary>
    ''' Holds the UID of the customer chosen in the search dialog. It is empty until a customer is
    ''' picked, and ReadForm copies it into validForCustomer.
    ''' </summary>
    Private edValidForCustomerID As String = ""
    Private Sub cmdFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindCustomer.Click
        Using dlgKundensuche As New DlgKundensuche(Me)
            If dlgKundensuche.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    With dlgKundensuche.customerData
                        edValidForCustomer.Text = .FullName
                        edValidForCustomerID = .UID
                    End With
                Catch ex As Exception

                End Try
            End If
        End Using
    End Sub

    Private Sub edValidDateSpan_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edValidDateSpan.EditValueChanged
        ' The span is counted in years: a span of 2 gives AddMonths(24) from GlobalCache.Now.
        edValidDate.EditValue = GlobalCache.Now.AddMonths(edValidDateSpan.EditValue * 12)
    End Sub

    Private Sub edBillingValue_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles edBillingValue.EditValueChanging
        Try
            Dim c As Decimal = Val(e.NewValue)
            ' The limit is ten times the cash account's maximum bill value. If that value were 50,
            ' the limit would be 500.
            Dim max As Decimal = CCurrencyControl.maxBillValue(_cacc) * 10D
            ' Rejects only raising edits at or above the limit. Going from 100 to 600 is refused,
            ' while lowering an oversized value from 600 to 550 is still allowed.
            If c >= max AndAlso c > e.OldValue Then
                e.NewValue = e.OldValue
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picking a favorite copies its text into the remark field, which is the value ReadForm
    ''' stores.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEdit1.EditValueChanged
        edRemark.Text = LookUpEdit1.Text
        edRemark.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReadForm()
        coup.print()
        ' The flag lets OK skip the print prompt after a print through this button.
        printed = True
    End Sub

    ''' <summary>
    ''' Checks the same fields as CheckDialog in the order remark, date, value. It focuses and names
    ''' only the first one that fails.
    ''' </summary>
    Private Sub checkMessage()
        Dim message As String = ""
        With coup
            If .remark = "" Then
                edRemark.Focus()
                message = "Bezeichnung"
            ElseIf .validDate.Equals(Date.MinValue) Then
                edValidDate.Focus()
                message = "Gültigkeitsdauer"
            ElseIf .billingValue <= 0 Then
                edBillingValue.Focus()
                message = "Gutscheinwert"
            End If
        End With
        MsgBox(String.Format("Bitte füllen Sie das Feld [{0}] vollständig aus.", message))
    End Sub

    Private Sub LookUpEdit1_Properties_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit1.Properties.ButtonClick
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            Dim dlg As New DlgLookupEdit("Favoriten", "coupon_names_lu", _
                                         CCouponData._session, "bezeichnung")
            ' Reloads the favorites only when the editor closed with OK, so the list reflects any
            ' edits made there.
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Coupon_names_luTableAdapter.Fill(Me.Sms_pro_couponDataSet.coupon_names_lu)
            End If
        End If
    End Sub

    Private Sub edBillingValue_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edBillingValue.EditValueChanged
        ' Every change of the billing value triggers a new coupon number and barcode.
        CreateCouponNumber()
    End Sub

    Private Sub edContainsVat2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edContainsVat.SelectedIndexChanged
        ' Only unchecking shows the notice. Checking the box shows nothing.
        If edContainsVat.EditValue = False Then
            MsgBox("Standardgutscheine müssen beim Verkauf versteuert werden mit dem vollen MwSt Satz. " & _
                   "Wenn Sie das deaktivieren, wird der Gutschein auf einem Geldtransit Konto geparkt.")
        End If
    End Sub

End Class
