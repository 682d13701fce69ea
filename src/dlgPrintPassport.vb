' Shows and prints an 85 by 55 mm employee card with an optional photo, a background image, the
' employee's name and their number. The caller fills the public fields before showing the dialog.
' The preview's Paint handler and the PrintPage handler both call PrintDoc, so screen and paper
' share one layout in millimetres. The chosen background's path is kept in the profile and
' reloaded on the next run.
Imports DevExpress.XtraRichEdit.API.Native
Imports SalonLibrary
Imports System.Xml.Serialization
Imports DevExpress.XtraPivotGrid


Public Class DlgPrintPassport

    ''' <summary>
    ''' Off-screen preview bitmap, created on the first paint and redrawn on later paints.
    ''' </summary>
    Dim b As Bitmap

    Public MAFoto As Bitmap
    Public Ausweisvorlage As Bitmap
    Public dbAusweisnummer As String
    Public dbNachname As String
    Public dbVorname As String
    Public dbLastAusweisvorlage As String


    Private Sub DlgPrintPassport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty result means no background has been chosen yet, and PrintDoc then draws none.
        dbLastAusweisvorlage = CConfiguration.SysGetProfile("Last Employee Passport", "")
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If printPassport() Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BitmapMitarbeiterKarte_Paint(sender As Object, e As PaintEventArgs) Handles BitmapMitarbeiterKarte.Paint
        Dim imgResolution As Integer = 300
        ' 11.81 pixels per millimetre matches 300 dpi, so 85 * 11.81 rounds to 1004 and 55 * 11.81
        ' to 650 pixels.
        Dim imgWidth As Integer = 85 * 11.81
        Dim imgHeight As Integer = 55 * 11.81

        If BitmapMitarbeiterKarte.Image Is Nothing Then
            b = New Bitmap(imgWidth, imgHeight, Imaging.PixelFormat.Format32bppRgb)
            b.SetResolution(imgResolution, imgResolution)
        End If

        Dim dc As Graphics = Graphics.FromImage(b)
        ' PrintDoc reads this scale to size its fonts, so it must be set before the call; the
        ' printer page keeps scale 1.
        dc.PageScale = 1 / 2
        PrintDoc(dc, 85, 55)
        dc.Dispose()
        BitmapMitarbeiterKarte.Image = b
    End Sub

    Private Sub PrintDoc(ByVal dc As Graphics, ByVal w As Integer, ByVal h As Integer)
        Dim pic As Bitmap = Nothing
        Dim nachname As String = dbVorname & " " & dbNachname
        Dim scale As Decimal = dc.PageScale
        Dim ratio As Double

        dc.PageUnit = GraphicsUnit.Millimeter

        If Not MAFoto Is Nothing Then
            pic = MAFoto
            ratio = pic.Height / pic.Width
        End If

        ' Fonts are sized from the page scale: on paper they are 10 and 6 mm, in the preview 5 and
        ' 3.
        Dim nummerFont As New Font("Code 128", Convert.ToSingle(10 * scale), FontStyle.Regular, GraphicsUnit.Millimeter)
        Dim nameFont1 As New Font("Arial", Convert.ToSingle(6 * scale), FontStyle.Regular, GraphicsUnit.Millimeter)

        dc.FillRectangle(Brushes.White, New RectangleF(0, 0, w + 1, h + 1))

        If Not Ausweisvorlage Is Nothing Then
            dc.DrawImage(Ausweisvorlage, 0, 0, w, h)
        Else
            ' Falls back to the remembered path; storing the loaded image in Ausweisvorlage means
            ' later calls skip the file read.
            If dbLastAusweisvorlage <> String.Empty AndAlso IO.File.Exists(dbLastAusweisvorlage) Then
                Ausweisvorlage = Image.FromFile(dbLastAusweisvorlage)
                If Not Ausweisvorlage Is Nothing Then dc.DrawImage(Ausweisvorlage, 0, 0, w, h)
            End If
        End If

        If Not MAFoto Is Nothing Then
            ' A 300 by 400 photo gives ratio 1.333, so it is drawn 19 mm wide (25 / 1.333 rounded)
            ' by 25 mm high.
            dc.DrawImage(pic, 5, 5, CInt(25 / ratio), 25)
        End If

        Dim mySizef As SizeF = dc.MeasureString(nachname, nameFont1)
        Dim posNameF As PointF = New PointF(25, 8)

        ' The full name stays on one line at x 25 only if it ends before the right edge; otherwise
        ' first and last name go on two lines at y 5 and 11.
        If mySizef.Width + posNameF.X < w Then
            dc.DrawString(nachname, nameFont1, Brushes.Black, posNameF.X, posNameF.Y)
        Else
            dc.DrawString(dbVorname, nameFont1, Brushes.Black, posNameF.X, posNameF.Y - 3)
            dc.DrawString(dbNachname, nameFont1, Brushes.Black, posNameF.X, posNameF.Y + 3)
        End If

        dc.DrawString(dbAusweisnummer, nummerFont, Brushes.Black, 2, 38)
        nummerFont.Dispose()
        nameFont1.Dispose()
    End Sub

    Private Function printPassport() As Boolean
        Dim printSucceed As Boolean = False

        PrintDocument1.DocumentName = "Passport " & dbNachname

        ' Show the printer selection and setup dialog.
        PrintDialog1.Document = PrintDocument1
        ' Returns True only when the user confirms the dialog; Print then raises PrintPage for the
        ' actual drawing.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
            printSucceed = True
        End If

        Return printSucceed
    End Function

    Private Sub FindBackground_Click(sender As Object, e As EventArgs) Handles cmdFindBackground.Click
        With OpenFile_Dialog
            .DefaultExt = "jpg"
            .InitialDirectory = CApplicationManager.ImageDirectory + "System\Passport\"
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename As String = .FileName
                Ausweisvorlage = Image.FromFile(filename)
                dbLastAusweisvorlage = filename
                ' Persists the choice under the key that the Load handler reads.
                CConfiguration.SysSetProfile("Last Employee Passport", filename, "")
            End If
        End With
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintDoc(e.Graphics, 85, 55)
    End Sub

End Class
