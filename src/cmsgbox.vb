''' <summary>
''' Modal message dialog with up to three buttons, whose captions come either from a preset (OK,
''' OK/Abbruch, Ja/Nein, Ja/Nein/Abbruch) or from the caller. A constructor or a Create overload
''' stores the text, title, captions and the button to focus. ShowMsg then copies these onto the
''' controls, sizes the form to the text and blocks in ShowDialog. Each button handler turns its
''' button number into a DialogResultType through GetResult for the current button type, stores it
''' in myresult and closes the form, and ShowMsg returns that value.
''' </summary>
Public Class CMsgBox
    Public Enum DialogResultType
        NoResult = 0
        Button1 = 1
        Button2 = 2
        Button3 = 3
        Yes = 4
        No = 5
        OK = 6
        Cancel = 7
    End Enum

    Public Enum DialogButtonType
        YesNo = 0
        YesNoCancel = 1
        OkCancel = 2
        OkOnly = 3
        Userdefined = 4
    End Enum


    Protected _resulttye As DialogButtonType
    Protected _buttontype As DialogButtonType
    Protected _text As String
    Protected _title As String
    Protected Shared [this] As CMsgBox
    Protected _b1 As String
    Protected _b2 As String
    Protected _b3 As String
    Protected _focus As Integer

    ''' <summary>
    ''' Each call builds the form anew for the given preset and keeps it as the shared form.
    ''' </summary>
    Public Shared Function Create(ByVal MsgText As String, Optional ByVal type As DialogButtonType = DialogButtonType.OkOnly, Optional ByVal title As String = "Info") As Object
        [this] = New CMsgBox(MsgText, type, title)
        Return [this]
    End Function

    ''' <summary>
    ''' On later calls the message, title and three button captions are replaced on the shared form.
    ''' </summary>
    Public Shared Function Create(ByVal MsgText As String, ByVal Button1Text As String, Optional ByVal Button2Text As String = "", Optional ByVal Button3Text As String = "", Optional ByVal title As String = "Info") As Object
        If [this] Is Nothing Then
            [this] = New CMsgBox(MsgText, Button1Text, Button2Text, Button3Text, title, 3)
        Else
            ' Only text, title and captions are replaced; _focus keeps the earlier form's value,
            ' so a shared form first built from the OkCancel preset still focuses Button2.
            [this]._text = MsgText
            [this]._title = title
            [this]._b1 = Button1Text
            [this]._b2 = Button2Text
            [this]._b3 = Button3Text
        End If
        ' Setting Userdefined here makes GetResult report Button1, Button2 or Button3 even when
        ' the shared form was first built from a preset.
        [this]._buttontype = DialogButtonType.Userdefined
        Return [this]
    End Function

    ''' <summary>
    ''' Shows a formatted warning with an OK button, in front of owner when one is given.
    ''' </summary>
    Public Shared Sub showWarningOK(ByVal owner As IWin32Window, ByVal format As String, ByVal ParamArray args() As Object)
        ' The message is built by String.Format, so literal braces in format must be doubled;
        ' Using disposes the form once ShowMsg returns.
        Using box As New CMsgBox(String.Format(format, args), DialogButtonType.OkOnly, "Warnung")
            If owner IsNot Nothing Then box.StartPosition = FormStartPosition.CenterParent
            box.ShowMsg()
        End Using
    End Sub

    Private myresult As DialogResultType
    Public Function ShowMsg() As DialogResultType
        Button1.Text = _b1
        Button2.Text = _b2
        Cancel_Button.Text = _b3

        ' An empty caption hides its button, which is how presets with fewer than three buttons
        ' show only the ones they need.
        If _b1 = "" Then Button1.Visible = False Else Button1.Visible = True
        If _b2 = "" Then Button2.Visible = False Else Button2.Visible = True
        If _b3 = "" Then Cancel_Button.Visible = False Else Cancel_Button.Visible = True
        Textfeld1.Text = _text
        Me.Text = _title

        Dim s() As String = _text.Split(vbCr)
        Dim h As Integer = 0
        ' Height grows with the number of text lines: with Textfeld.Height 20 and LinesCount 2, h
        ' is 3 × 20 = 60, the text box becomes 68 high and the form 170 high; a LinesCount of 0
        ' also gives three rows.
        If Textfeld1.Properties.LinesCount = 0 Then
            h = 3 * Textfeld.Height
        Else
            h = (Textfeld1.Properties.LinesCount + 1) * Textfeld.Height
        End If
        Textfeld1.Height = h + 8
        Me.Size = New Size(Me.Size.Width, h + 110)

        ' A _focus of 1 or 2 picks Button1 or Button2; 3 or any other value focuses Cancel_Button.
        Select Case _focus
            Case 1
                Button1.Focus()
            Case 2
                Button2.Focus()
            Case Else
                Cancel_Button.Focus()
        End Select
        Me.TopMost = True
        ' Reset before showing, so closing the form without a button click, for example from the
        ' title bar, returns NoResult rather than a result left over from an earlier showing.
        myresult = DialogResultType.NoResult
        Me.ShowDialog()
        Return myresult
    End Function

    Public Sub New(ByVal MsgText As String, ByVal type As DialogButtonType, ByVal title As String)
        InitializeComponent()
        _text = MsgText
        _title = title
        _buttontype = type
        Select Case type
            Case DialogButtonType.OkOnly
                _b1 = ""
                _b2 = ""
                ' Single-button presets put their caption on the third button, Cancel_Button,
                ' which is also the one focused.
                _b3 = "OK"
                _focus = 3
            Case DialogButtonType.OkCancel
                _b1 = ""
                _b2 = "OK"
                _b3 = "Abbruch"
                _focus = 2
            Case DialogButtonType.YesNo
                _b1 = ""
                _b2 = "Ja"
                _b3 = "Nein"
                _focus = 2
            Case DialogButtonType.YesNoCancel
                _b1 = "Ja"
                _b2 = "Nein"
                _b3 = "Abbruch"
                _focus = 1
            Case DialogButtonType.Userdefined
                _b1 = ""
                _b2 = ""
                _b3 = "OK"
                _focus = 3
        End Select

        Textfeld1.BackColor = PanelControl1.BackColor
        Textfeld1.Properties.AppearanceReadOnly.ForeColor = Textfeld.ForeColor
    End Sub

    ''' <summary>
    ''' focusButton uses the same numbering as ShowMsg: 1 for Button1, 2 for Button2, anything else
    ''' for Cancel_Button.
    ''' </summary>
    Public Sub New(ByVal MsgText As String, ByVal Button1Text As String, ByVal Button2Text As String, ByVal Button3Text As String, ByVal title As String, Optional ByVal focusButton As Integer = 3)
        InitializeComponent()
        _text = MsgText
        _title = title
        _buttontype = DialogButtonType.Userdefined
        _b1 = Button1Text
        _b2 = Button2Text
        _b3 = Button3Text
        _focus = focusButton
        Me.Text = _title
        Textfeld1.BackColor = PanelControl1.BackColor
        Textfeld1.Properties.AppearanceReadOnly.ForeColor = Textfeld.ForeColor
    End Sub

    Public DialogResult As DialogResultType
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myresult = GetResult(1)
        Me.Close()
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        myresult = GetResult(2)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        myresult = GetResult(3)
        Me.Close()
    End Sub

    ''' <summary>
    ''' button is 1, 2 or 3 for Button1, Button2 and Cancel_Button; under YesNo a click on
    ''' Cancel_Button (captioned Nein) gives No, while OkOnly maps every button to OK.
    ''' </summary>
    Private Function GetResult(ByVal button As Integer) As DialogResultType
        Dim res As DialogResultType = DialogResultType.NoResult
        Select Case _buttontype
            Case DialogButtonType.OkOnly
                res = DialogResultType.OK
            Case DialogButtonType.OkCancel
                If button = 2 Then res = DialogResultType.OK
                If button = 3 Then res = DialogResultType.Cancel
            Case DialogButtonType.YesNo
                If button = 2 Then res = DialogResultType.Yes
                If button = 3 Then res = DialogResultType.No
            Case DialogButtonType.YesNoCancel
                If button = 1 Then res = DialogResultType.Yes
                If button = 2 Then res = DialogResultType.No
                If button = 3 Then res = DialogResultType.Cancel
            Case DialogButtonType.Userdefined
                If button = 1 Then res = DialogResultType.Button1
                If button = 2 Then res = DialogResultType.Button2
                If button = 3 Then res = DialogResultType.Button3
        End Select
        Return res
    End Function

    Private Sub CMsgBox_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only the public DialogResult field is set here; ShowMsg returns myresult, which closing
        ' the form leaves unchanged.
        Me.DialogResult = DialogResultType.Cancel
    End Sub
End Class
