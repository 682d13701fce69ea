' Shows a coupon in a dialog, lets the user choose how much of its remaining value to encash, and
' hands the new remaining value back through CouponData. Assigning CouponData fills the fields and
' caps the encash amount at the coupon's remaining value. Each change to that amount recomputes
' the remaining value shown. OK copies that remaining value into the coupon before closing, so
' callers should read CouponData only after an OK result. Printing also copies the form first, so
' the printout reflects the current amount.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting.Native

Public Class DlgCouponEncash

    Private balloon As CMsgBallon
    Private coup As New CCouponData
    Private printed As Boolean = False
    Protected myVATvalue As Decimal
    ''' <summary>
    ''' Customer key kept from the assigned coupon, while only the customer name is shown in the
    ''' form.
    ''' </summary>
    Private edValidForCustomerID As String = ""


    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myVATvalue = 0

    End Sub
    Public Sub New(_coupon As CCouponData)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        myVATvalue = 0
        CouponData = _coupon

    End Sub
    ''' <summary>
    ''' Marks the coupon as type 1 and takes its remaining value from the computed field, not from
    ''' the encash field.
    ''' </summary>
    Private Sub ReadForm()
        coup.couponType = 1
        coup.remainingValue = CDec(edRemainingValue.EditValue)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click

        ReadForm()
        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Friend Property CouponData() As CCouponData
        Get
            Return coup
        End Get
        Set(value As CCouponData)
            coup = value
            edValidForCustomerID = coup.validForCustomer
            edValidForCustomer.EditValue = coup.validForCustomerName
            edValidDate.EditValue = coup.validDate
            edCouponNumber.Text = coup.couponNumber
            edBillingValue.EditValue = coup.remainingValue
            ' The encash amount defaults to the whole remaining value and is limited to 0 through
            ' that value, so with 50 remaining the user can take 0 to 50.
            edEncashValue.EditValue = coup.remainingValue
            edEncashValue.Properties.MaxValue = coup.remainingValue
            edEncashValue.Properties.MinValue = 0D
            Barcode = coup.couponNumber
        End Set
    End Property

    Friend Property CouponNo As String
        Get
            Return CStr(edCouponNumber.EditValue)
        End Get
        Set(value As String)
            edCouponNumber.EditValue = value
            Barcode = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the Code 128 encoding of the number, not the number itself.
    ''' </summary>
    Friend Property Barcode() As String
        Get
            Return Code.Text
        End Get
        Set(value As String)
            Dim barCodeEncoder As New CBarCode(value)
            Code.Text = CStr(barCodeEncoder.GetCode128())
        End Set
    End Property

    Friend Property EncashValue As Decimal
        Get
            Return CDec(edEncashValue.EditValue)
        End Get
        Set(value As Decimal)
            edEncashValue.EditValue = value
        End Set
    End Property

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ReadForm()
        coup.print()
        ' printed is set only here and in printCoupon.
        printed = True
    End Sub

    Private Function printCoupon() As Boolean

        ' The function stays False unless printer setup succeeds and the document prints without
        ' an exception.
        printCoupon = False
        Using p1 As New CPrintRTFText
            Try
                If p1.Initialize() Then
                    ReadForm()
                    p1.PrintTheFooter = True
                    Using normalFont = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.Millimeter),
                          boldFont = New Font("Arial", 6, FontStyle.Bold, GraphicsUnit.Millimeter),
                          barcodeFont = New Font("Code 128", 15, FontStyle.Regular, GraphicsUnit.Millimeter)
                        p1.addLine(String.Format("Gutscheinnummer: {0}", coup.couponNumber), normalFont)
                        p1.addLine(String.Format("Gültig bis: {0:d}", coup.validDate.Date), normalFont)
                        p1.addLine(String.Format("Gültig für: {0}", coup.validForCustomerName), normalFont)
                        p1.addLine(String.Format("Restwert: {0:c}", coup.remainingValue), boldFont)
                        ' The encoded text from Barcode is printed in the Code 128 font.
                        p1.addLine(Barcode, barcodeFont)
                        p1.DocumentName = String.Format("Gutschein {0}", coup.couponNumber)
                        p1.Print("")
                    End Using

                    printed = True
                    printCoupon = True
                End If

            Catch ex As Exception
                MsgBox(String.Format("Beim Druck des Gutscheins ist ein Fehler aufgetreten: {0}", ex.Message))
            End Try
        End Using

    End Function

    Private Sub edEncashValue_EditValueChanged(sender As Object, e As EventArgs) Handles edEncashValue.EditValueChanged
        ' The billing value minus the encash value, e.g. 50 minus 20 leaves 30, which ReadForm
        ' then stores.
        edRemainingValue.EditValue = edBillingValue.EditValue - edEncashValue.EditValue
    End Sub


End Class
