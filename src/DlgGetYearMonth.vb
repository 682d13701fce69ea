''' <summary>
''' Lets a caller preset and then read back a year, a month and a cash account, reporting OK or
''' Cancel through DialogResult. The cash account list is loaded from the kasse table when the form
''' loads, and a flag set by the CashAccount setter decides whether that load applies its default.
''' </summary>
Public Class DlgGetYearMonth

    Friend Property Year As Integer
        Get
            Return Convert.ToInt32(edYear.Value)
        End Get
        Set(value As Integer)
            edYear.Value = value
        End Set
    End Property

    Friend Property Month As Integer
        Get
            Return edMonth.EditValue
        End Get
        Set(value As Integer)
            edMonth.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Only the CashAccount setter sets this to True, and the Load handler checks it before
    ''' applying its default of 1.
    ''' </summary>
    Private _cashAccountSet As Boolean

    Friend Property CashAccount() As Integer
        Get
            Return edCashAccount.EditValue
        End Get
        Set(value As Integer)
            edCashAccount.EditValue = value
            _cashAccountSet = True
        End Set
    End Property


    ''' <summary>
    ''' An empty argument leaves the designer's title or prompt text unchanged, so calling New with
    ''' no arguments keeps both.
    ''' </summary>
    Public Sub New(Optional ByVal headerText As String = "", Optional ByVal optionText As String = "")
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        If (headerText <> String.Empty) Then Me.Text = headerText
        If (optionText <> String.Empty) Then QText.Text = optionText

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgGetYearMonth_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.KasseTableAdapter.Fill(Me.Sms_pro_creditDataSet.kasse)
        ' Runs after the fill so the lookup already has rows. It keeps any CashAccount the
        ' caller set before showing the dialog.
        If Not _cashAccountSet Then edCashAccount.EditValue = 1
    End Sub
End Class
