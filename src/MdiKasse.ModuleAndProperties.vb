' Supplies the cashier window's module entry points and shared properties. Open creates the form
' only when no cash close exists for today and the user has "cashier" access. ValidateAndClose
' asks before discarding an unfinished receipt and resets it through NewInvoice. The closing
' handler saves the splitter, default stylist and quick-payment settings only when that validation
' passes. The properties forward to the current cash account and to the Invoice's booking state,
' so Category follows whatever state the invoice holds.
Imports LocalCache
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Font
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    Private WithEvents KassenbonTableAdapter As sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter
    Private WithEvents Offener_bonTableAdapter As sms_pro_creditDataSetTableAdapters.offener_bonTableAdapter

#Region "Allgemeine Moduleinstellungen"
    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
    End Sub

    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        ' Any row in the credit list counts as an unfinished transaction; an empty list closes
        ' without asking.
        If CreditListNewView.RowCount > 0 Then
            If MsgBox("Der aktuelle Kassenvorgang ist noch nicht abgeschlossen. Möchten Sie dennoch die Kasse schließen und den Kassenbon verwerfen?",
                      MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then

                Return False
            End If
        End If

        ' Reached on every path that returns True, so the receipt is reset before the window is
        ' allowed to close.
        NewInvoice(False)
        Return True
    End Function

    Public Shared Function Open(ByVal parent As System.Windows.Forms.Form) As INormModule
        Dim formKasse As MdiKasse = Nothing

        If Not IsCashAlreadyClosed() Then
            Dim access = CUser.Create().CheckModulAccess("cashier")
            ' Access is granted for any positive value or for -111; otherwise Nothing is returned
            ' and the caller gets no form.
            If access > 0 Or access = -111 Then
                formKasse = New MdiKasse
                formKasse.MdiParent = parent
                formKasse.WindowState = FormWindowState.Maximized
            End If
        End If

        Return formKasse
    End Function

    Private Shared Function IsCashAlreadyClosed() As Boolean
        Dim cashAccountId = CCashAccount.CurrentCashAccount.id
        Dim today = GlobalCache.Today
        Dim retval = CCashAccount.Create().GetCashClose(today, cashAccountId)
        ' A successful lookup means today's close already exists, so it blocks opening rather than
        ' signalling an error.
        If retval.ok Then
            MsgBox(String.Format("Es existiert bereits ein Kassenabschluss für den {0}. Die Kasse kann mit diesem Datum nicht geöffnet werden.",
                                 today.ToShortDateString))

            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "Allgemeine Eigenschaften"
    Public Property currentCustomer As CCustomerData
        Get
            Return _currentCustomer
        End Get
        Set(value As CCustomerData)
            _currentCustomer = value
        End Set
    End Property

    Friend Property Summe As Decimal
        Get
            Return currentSumme
        End Get
        Set(ByVal Value As Decimal)
            currentSumme = Value
            ' Keeps the displayed total in step with the stored value, formatted as currency for
            ' the current culture.
            dbSumme.Text = String.Format("{0:C}", Value)
        End Set
    End Property

    Friend ReadOnly Property CashAccountId As Integer
        Get
            Return CCashAccount.CurrentCashAccount.id
        End Get
    End Property

    Friend ReadOnly Property CashAccount As CCashAccountData
        Get
            Return CCashAccount.CurrentCashAccount
        End Get
    End Property

    Private Property BookingState As EnumStateBooking
        Get
            Return Invoice.BookingState
        End Get
        Set(value As EnumStateBooking)
            Invoice.BookingState = value
        End Set
    End Property

    Private ReadOnly Property Category As ECategory
        Get
            ' Only the Withdraw booking state maps to the withdraw category; every other state is
            ' treated as Normal.
            Return CType(IIf(BookingState = EnumStateBooking.Withdraw, ECategory.Withdraw, ECategory.Normal), ECategory)
        End Get
    End Property
#End Region

#Region "Schließen des Fensters"
    Private Sub MdiKasse_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ValidateAndClose() Then
            ' Profile settings are written only when closing is allowed, so a cancelled close
            ' leaves the stored values unchanged.
            CConfiguration.SysSetProfile("Cash Bar1", SplitContainerControl1.SplitterPosition)
            CConfiguration.SysSetProfile("Default Stylist", RBarDefaultStylistName.EditValue)
            CConfiguration.SysSetProfile("Default Quick Payment", RBarQuickPayment.Down)

            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub
#End Region


End Class
