' A form that talks to a device on serial port COM5 at 19200 baud with 8 data bits, no parity and
' one stop bit, logging everything received to data.txt. CommStart opens the port with retries,
' and DataStart and NamenStart write fixed byte commands. DataReceived reads incoming bytes one at
' a time, appends them to the file and invokes a delegate on the form's thread. Closing the form
' closes both the port and the file.
#Region " CSerialPort "

Public Class CSerialPort
    Inherits Form
    Private Delegate Sub DelegateSub()
    ''' <summary>
    ''' The writer opens data.txt, relative to the current directory, when the form is constructed,
    ''' and is closed only in Me_Closed.
    ''' </summary>
    Private objDateiMacher As New System.IO.StreamWriter("data.txt")
    Private WithEvents SerialPort As New System.IO.Ports.SerialPort("COM5", 19200, System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.One)
    Dim buf As String
    Dim Programm As String
    Dim StateConnection As Boolean
    Dim Connecting As New System.Threading.Thread(AddressOf CommStart)
    Dim TextboxAktualisieren As New DelegateSub(AddressOf Wertübergabe)

    Public Sub Me_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CommStop()
        objDateiMacher.Close()
    End Sub

    Public Sub CommStart()
        Dim zaehler As Integer = 0
        Dim Sendesequenz As String = ""
        StateConnection = False
        With SerialPort
            ' Allows up to 11 attempts: each failure raises zaehler by one, and the loop stops
            ' once zaehler passes 10 or the port is open. DoEvents keeps the form responsive
            ' between tries.
            Do Until .IsOpen Or zaehler > 10
                Application.DoEvents()
                Try
                    .Open()
                    StateConnection = False
                Catch ex As Exception
                    StateConnection = True
                    Sendesequenz = ex.Message
                    zaehler += 1
                End Try
            Loop
        End With
        ' Only the message from the last failed attempt is shown.
        If StateConnection Or Not SerialPort.IsOpen Then
            Dim msgb As System.Windows.Forms.DialogResult = MessageBox.Show("Verbindung nicht möglich." & vbCrLf & Sendesequenz, "Fehler", MessageBoxButtons.OK)
        End If
        StateConnection = False
    End Sub

    Public Sub CommStop()
        With SerialPort
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Runs on a serial-port worker thread, so Me.Invoke is used to reach the form's thread,
    ''' blocking until the delegate returns.
    ''' </summary>
    Public Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort.DataReceived
        Dim n As Integer = SerialPort.BytesToRead
        For z As Integer = 0 To n - 1
            Try
                Dim receive(0) As Byte
                receive(0) = CByte(SerialPort.BaseStream.ReadByte())
                Dim AsciiEncode As New System.Text.ASCIIEncoding
                Programm = AsciiEncode.GetString(receive)
                ' Carriage returns are written to the file as null characters.
                Programm = Programm.Replace(ControlChars.Cr, ControlChars.NullChar)
                objDateiMacher.Write(Programm)
                Me.Invoke(TextboxAktualisieren)
            Catch ex As System.Exception
                Dim msgb As System.Windows.Forms.DialogResult = MessageBox.Show("Ein Übertragungsfehler ist aufgetreten.", "Fehler", MessageBoxButtons.OK)
            End Try
        Next
    End Sub

    Public Sub DataStart()
        With SerialPort
            Dim commbuf(2) As Byte
            commbuf(0) = &H1B
            commbuf(1) = &H0
            commbuf(2) = &H7

            ' Nothing is sent while the port is closed; the message then names the port.
            If .IsOpen = True Then
                .BaseStream.Write(commbuf, 0, 3)
            Else
                MsgBox("Port geschlossen" & .PortName, MsgBoxStyle.Critical)
            End If
        End With
    End Sub

    Private Sub NamenStart()
        With SerialPort
            Dim commbuf(4) As Byte
            commbuf(0) = &H55
            commbuf(1) = &H20
            commbuf(2) = &H5
            commbuf(3) = &H15
            commbuf(4) = &H0
            If .IsOpen = True Then
                .BaseStream.Write(commbuf, 0, 5)
            Else
                MsgBox("Port geschlossen" & .PortName, MsgBoxStyle.Critical)
            End If
        End With
    End Sub

    Private Sub Wertübergabe()

    End Sub

End Class

#End Region
