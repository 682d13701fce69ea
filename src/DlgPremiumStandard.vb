' Lets the user exchange a customer's bonus credits for a premium, and exposes the chosen type,
' points-per-euro rate, exchanged credits, VAT value and resulting euro value as properties read
' straight from the editors. Each constructor sets the customer first, which fills the name label
' and available credits; two of them then seed the type and rate. On Load, lookup tables are
' filled and the exchanged-credits range is fixed from the available credits, so the customer must
' be set before the form loads. OK and Cancel set DialogResult and close.
Imports System.ComponentModel

Public Class DlgPremiumStandard
    Public ReadOnly Property VAT As Decimal
        Get
            ' Val reads the leading numeric part of the text, so non-numeric text yields 0.
            Return CDec(Val(VATvalue.Text))
        End Get
    End Property

    Public Property premiumType As Integer
        Get
            Return edStandardPremium.EditValue
        End Get
        Set(value As Integer)
            edStandardPremium.EditValue = value
        End Set
    End Property

    Public Property pointsPerEuro As Integer
        Get
            Return edPointsPerEuro.EditValue
        End Get
        Set(value As Integer)
            edPointsPerEuro.EditValue = value
        End Set
    End Property

    Public Property xChangeCredits As Integer
        Get
            Return edXchangedCredits.EditValue
        End Get
        Set(value As Integer)
            edXchangedCredits.EditValue = value
        End Set
    End Property

    Public Property bonusCreditsAvailable As Integer
        Get
            Return edBonusCredits.EditValue
        End Get
        Set(value As Integer)
            edBonusCredits.EditValue = value
        End Set
    End Property

    Dim currentCustomer As CCustomerData
    Public WriteOnly Property customer() As CCustomerData
        Set(ByVal value As CCustomerData)
            currentCustomer = value
            ' Also copies the customer's bonus credits into the available-credits editor, which
            ' Load uses as the upper limit.
            edLabelCustomerName.Text = currentCustomer.vorname + " " + currentCustomer.nachname
            bonusCreditsAvailable = currentCustomer.bonus_credits
        End Set
    End Property


    Private premiumSystem As CPremiumSystem

    Public ReadOnly Property valueOfPremium As Decimal
        Get
            ' VB's "/" divides as floating point, so 250 credits at 100 points per euro gives 2.5,
            ' not 2.
            Return CDec(xChangeCredits / pointsPerEuro)
        End Get
    End Property

    Public Sub New(_customer As CCustomerData, _premiumSystem As CPremiumSystem)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        customer = _customer
        premiumSystem = _premiumSystem
        premiumType = premiumSystem.standardPremium
        pointsPerEuro = premiumSystem.bonusPointsPerEuro

    End Sub

    Public Sub New(_customer As CCustomerData, _premium As CPremium)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        customer = _customer
        premiumType = _premium.typ
        ' The premium's credits value serves as the points-per-euro rate.
        pointsPerEuro = _premium.credits

    End Sub


    ''' <summary>
    ''' Type and rate keep the editors' initial values.
    ''' </summary>
    Public Sub New(_customer As CCustomerData)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        customer = _customer
    End Sub

    Private Sub DlgPremiumStandard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Mwst_satzTableAdapter.FillByAccountFrame(Sms_pro_systemDataSet.mwst_satz, CCashAccount.CurrentCashAccount.accountFrame)

        Premiumsystemstandard_typ_luTableAdapter.Fill(Sms_pro_systemDataSet.premiumsystemstandard_typ_lu)

        VATvalue.EditValue = 2
        edXchangedCredits.Properties.MinValue = 1
        ' The user can exchange at least 1 credit and at most what the customer holds.
        edXchangedCredits.Properties.MaxValue = bonusCreditsAvailable
    End Sub

    Private Sub cmdOK_CheckedChanged(sender As Object, e As EventArgs) Handles cmdOK.CheckedChanged
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Exchanges all available credits in one step.
        edXchangedCredits.EditValue = edBonusCredits.EditValue
    End Sub


End Class
