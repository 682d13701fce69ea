''' <summary>
''' Read-only customer card. The caller sets ID before ShowDialog; the data is read on Load.
''' </summary>
Public Class DlgCustomerCard

    ''' <summary>
    ''' The id of the customer to show. It is read only in Load, so a change after the dialog has
    ''' loaded has no effect on what is shown.
    ''' </summary>
    Private _id As Integer

    Friend Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private Sub DlgCustomerCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The customer data is read once from _id. On error the message is shown and the method
        ' returns before any control is filled, so the dialog stays open with its designer values.
        Dim customer As New CCustomerData(_id)
        If customer.hasError Then
            MsgBox("Die Kundendaten konnten nicht gelesen werden. " & customer.errMessage, MsgBoxStyle.OkOnly, "Kundenkarte")
            Return
        End If

        With customer
            ' Trim only removes outer spaces. An empty last name drops the trailing space, but an
            ' empty first name leaves a double space between the words.
            Me.Text = String.Format("Kundenkarte {0} {1}", .vorname, .nachname).Trim()
            dbName.Text = String.Format("{0} {1} {2}", .anrede, .vorname, .nachname).Trim()
            ' Stripping commas and spaces at both ends removes the separator of an empty street.
            ' For example, ", 12345 Ort" becomes "12345 Ort", and all-empty parts give "".
            dbAddress.Text = String.Format("{0}, {1} {2}", .strasse, .plz, .ort).Trim(","c, " "c)
            dbPhone.Text = .telefon
            dbMobile.Text = .mobil
            dbEmail.Text = .email
            dbBirthday.Text = DateText(.geburtstag)
            dbVisits.Text = .anzahl_besuche.ToString()
            dbFirstVisit.Text = DateText(.erster_besuch)
            dbLastVisit.Text = DateText(.letzter_besuch)
            dbNextAppointment.Text = DateText(.next_termin)
            dbBonus.Text = .bonus_credits.ToString()
            dbRemarks.Text = .bemerkungen
        End With
    End Sub

    ''' <summary>
    ''' An unset date (before 1900) shows as an empty text.
    ''' </summary>
    Private Shared Function DateText(ByVal d As Date) As String
        If d.Year < 1900 Then Return ""
        Return d.ToString("dd.MM.yyyy")
    End Function

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
