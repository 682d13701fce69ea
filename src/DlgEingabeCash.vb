''' <summary>
''' Asks for an amount in a currency spin editor that the designer caps at 10000.
''' </summary>
Public Class DlgEingabeCash

    '' Initialize component;
    ''    IF headerText is a valued string THEN adapt it to the dialog and IF optionText is a valued string THEN adapt it to the dialog.
    Public Sub New(Optional ByVal headerText As String = "", _
                   Optional ByVal optionText As String = "", _
                   Optional ByVal maxLength As Int32 = 0)

        '' This call is required by the designer.
        InitializeComponent()
        If headerText <> String.Empty Then Me.Text = headerText
        If optionText <> String.Empty Then Me.Comment = optionText
        ' A maxLength of zero or less keeps the designer's setting.
        If maxLength > 0 Then Me.Eingabe.Properties.MaxLength = maxLength

    End Sub

    '' The model values of this dialog.
    Friend Property Value() As Double
        Get
            Return CDbl(Me.Eingabe.EditValue)

        End Get

        Set(ByVal value As Double)
            Me.Eingabe.EditValue = value

        End Set
    End Property

    Friend Property Comment As String
        Get
            Return Me.QText.Text

        End Get

        Set(value As String)
            Me.QText.Text = value

        End Set
    End Property

#Region "OK_Button"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

#End Region

#Region "Cancel_Button"

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

#End Region

#Region "Free screen"

    ''' <summary>
    ''' The label sizes itself to its text, so a longer Comment can outgrow the panel. The form is
    ''' widened first, because the panel is docked to the top and takes the form's width, which the
    ''' centring uses. For a panel width of 288 and a label width of 176, the label moves to x 56.
    ''' </summary>
    Private Sub QText_SizeChanged(sender As Object, e As System.EventArgs) Handles QText.SizeChanged
        Dim leftmargin As Point = QText.Location

        '' Check whether the width increase leads to the need to get wider.
        If Me.Panel.Width < Me.QText.Width + leftmargin.X Then
            Dim _s As System.Drawing.Size = Me.Size
            _s.Width = Me.QText.Width + 16
            Me.Size = _s
        End If

        '' Shift the label to the left so that it is centered.
        Dim left As Integer = CInt((Me.Panel.Width - Me.QText.Width) / 2)
        leftmargin.X = left
        Me.QText.Location = leftmargin

    End Sub

#End Region

End Class
