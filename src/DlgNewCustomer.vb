''' <summary>
''' Dialog that collects a new customer's surname, first name, phone, sex and salutation. The
''' constructor creates the CCustomerData object and pre-fills the name fields by splitting the
''' passed name. The OK handler requires surname and phone and a Yes to the data-protection question
''' before closing with OK. After that, getCustomerData copies the current field values into that
''' same object. The sex and salutation editors keep each other in step for codes 1, 2 and 4.
''' </summary>
Public Class DlgNewCustomer

    Public WriteOnly Property explanationText As String
        Set(value As String)
            explanationLabel.Text = value
        End Set

    End Property


    Public Sub New(name As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        customerData = New CCustomerData
        If Not name Is Nothing Then
            Dim position As Integer
            ' A comma marks "surname, first name": "Müller, Hans" gives surname "Müller" and first
            ' name "Hans".
            If name.Contains(",") Then
                position = name.IndexOf(",")
                dlgName.Text = name.Substring(0, position).Trim()
                ' There must be at least one character after the comma, so "Müller," leaves the
                ' first name empty.
                If position < (name.Length - 1) Then
                    If position < (name.Length - 1) Then
                        dlgChristianName.Text = name.Substring(position + 1).Trim
                    End If
                End If
            ElseIf name.Contains(" ") Then
                position = name.IndexOf(" ")

                dlgChristianName.Text = name.Substring(0, position).Trim()
                If position < name.Length Then
                    dlgName.Text = name.Substring(position + 1).Trim
                End If
            Else ' keine Leerstelle gefunden
                dlgName.Text = name.Trim
            End If


        End If
    End Sub

    Private customerData As CCustomerData

    ''' <summary>
    ''' Each read overwrites the object's fields with the current control values, while dsgvo is set
    ''' only by the OK handler.
    ''' </summary>
    Friend ReadOnly Property getCustomerData As CCustomerData
        Get
            customerData.nachname = dlgName.Text
            customerData.vorname = dlgChristianName.Text
            customerData.telefon = dlgPhone.Text
            customerData.geschlecht = CInt(dlgSex.EditValue)
            customerData.anrede = dlgAnrede.Text
            Return customerData
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' If a required field is empty, a message is shown and the dialog stays open.
        If dlgName.Text = "" OrElse dlgPhone.Text = "" Then
            MsgBox("Bitte füllen Sie alle durch * gekennzeichnete Felder aus!")
        Else
            Dim DSGVO As MsgBoxResult = MsgBox("Hat der neue Kunde die Datenschutzrichtlinien gemäß DSGVO unterschieben?", Microsoft.VisualBasic.MsgBoxStyle.YesNo)
            ' Answering No leaves the dialog open and dsgvo unchanged.
            If DSGVO = MsgBoxResult.Yes Then
                customerData.dsgvo = True
                DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgNewCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the lookup table that the sex editor's codes come from.
        Me.Geschlecht_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.geschlecht_lu)

    End Sub

    Private Sub dlgSex_EditValueChanged(sender As Object, e As EventArgs) Handles dlgSex.EditValueChanged
        If Not dlgAnrede.Text = "" Then
            ' Maps code 1 to "Herr", 2 to "Frau" and 4 to "Familie". Any other code leaves the
            ' salutation as it is.
            Select Case dlgSex.EditValue
                Case 1
                    dlgAnrede.Text = "Herr"
                Case 2
                    dlgAnrede.Text = "Frau"
                Case 4
                    dlgAnrede.Text = "Familie"
            End Select
        End If

    End Sub

    Private Sub dlgAnrede_EditValueChanged(sender As Object, e As EventArgs) Handles dlgAnrede.EditValueChanged
        If Not dlgSex.Text = "" Then
            ' This is the reverse of the mapping used for the sex editor. Any other salutation
            ' leaves the sex code as it is.
            If dlgAnrede.Text = "Herr" Then dlgSex.EditValue = 1
            If dlgAnrede.Text = "Frau" Then dlgSex.EditValue = 2
            If dlgAnrede.Text = "Familie" Then dlgSex.EditValue = 4
        End If
    End Sub
End Class
