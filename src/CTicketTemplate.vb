''' <summary>
''' The receipt layout as set under 'Salon' > 'Einstellungen' > 'Belegdrucker': paper, margins,
''' header with logo, footer and the bank-transfer text. All sizes are in millimetres.
''' </summary>
Public Class CTicketTemplate

    ''' <summary>
    ''' Margins in millimetres, each read from its own profile entry; left and right narrow the
    ''' printable width in CalcLogoSizeAndPosition, and top sets the logo's vertical place.
    ''' </summary>
    Public Class TemplateMargin
        Public left As Integer
        Public right As Integer
        Public top As Integer
        Public bottom As Integer
    End Class

    ''' <summary>
    ''' Looked up by the configured size index. Only its width and size are read in this class.
    ''' </summary>
    Public Paper As PaperSize
    Public Margin As New TemplateMargin
    Public PrinterName As String

    Public HeaderText As String
    Public HeaderTextSize As Double
    ''' <summary>
    ''' 0 left, 1 centred, 2 right (header, footer, logo and bank-transfer text alike).
    ''' </summary>
    Public HeaderAlign As Integer
    Public FooterText As String
    Public FooterTextSize As Double
    Public FooterAlign As Integer
    Public FooterThankYou As Boolean
    Public BankTransferText As String
    Public BankTransferTextSize As Double
    Public BankTransferAlign As Integer

    Public HeaderLogoSideBySide As Boolean
    ''' <summary>
    ''' Stays Nothing when no logo path is set, the file does not exist or loading it throws;
    ''' CalcLogoSizeAndPosition then gives the logo a zero size.
    ''' </summary>
    Public Logo As Image
    Public LogoAlign As Integer
    Public LogoScaling As Boolean
    ''' <summary>
    ''' Percent. It takes effect only when LogoScaling is on and the rate is above 0, so the default
    ''' 0 keeps the logo at its natural size.
    ''' </summary>
    Public LogoScaleRate As Double
    ''' <summary>
    ''' Set only by CalcLogoSizeAndPosition, so it and LogoPosition stay empty until that method has
    ''' run.
    ''' </summary>
    Public LogoSize As SizeF
    Public LogoPosition As PointF

    Public Sub New()
        ' Index 0 is used when no size is configured.
        Paper = CSystem.Create().GetTicketPaperSize(CConfiguration.SysGetProfile(Of Integer)("Invoice Template Size", 0, ""))
        ' Without a paper entry the receipt is laid out for 80 mm roll paper.
        If Paper.width = 0 Then Paper.width = 80
        PrinterName = CConfiguration.SysGetProfile(Of String)("Invoice Ticket Printer", "", "")
        Margin.left = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin left", 0, "")
        Margin.right = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin right", 0, "")
        Margin.top = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin top", 0, "")
        Margin.bottom = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Margin bottom", 0, "")
        HeaderText = CConfiguration.SysGetProfile(Of String)("Invoice Template Address Data", "", "")
        ' All three text sizes default to 2.5 and all three alignments to 1, centred.
        HeaderTextSize = CConfiguration.SysGetProfile(Of Double)("Invoice Template Header Text Size", 2.5, "")
        HeaderAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Header Align", 1, "")
        FooterText = CConfiguration.SysGetProfile(Of String)("Invoice Template Footer", "", "")
        FooterTextSize = CConfiguration.SysGetProfile(Of Double)("Invoice Template Footer Text Size", 2.5, "")
        FooterAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Footer Align", 1, "")
        FooterThankYou = CConfiguration.SysGetProfile(Of Boolean)("Invoice Template Footer Thankyou", True, "")
        BankTransferText = CConfiguration.SysGetProfile(Of String)("Invoice Template BankTransfer", "", "")
        BankTransferTextSize = CConfiguration.SysGetProfile(Of Double)("Invoice Template BankTransfer Text Size", 2.5, "")
        BankTransferAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template BankTransfer Align", 1, "")
        HeaderLogoSideBySide = CConfiguration.SysGetProfile(Of Boolean)("Invoice Template Logo Header SideBySide", False, "")
        LogoAlign = CConfiguration.SysGetProfile(Of Integer)("Invoice Template Logo Align", 1, "")
        LogoScaling = CConfiguration.SysGetProfile(Of Boolean)("Invoice Template Logo Scaling", False, "")
        LogoScaleRate = CConfiguration.SysGetProfile(Of Double)("Invoice Template Logo Scalerate", 0, "")
        Dim logoPath As String = CConfiguration.SysGetProfile(Of String)("Invoice Template Logo Path", "", "")
        ' A missing or unreadable logo file prints the receipt without logo.
        If logoPath <> "" AndAlso System.IO.File.Exists(logoPath) Then
            Try
                Logo = Image.FromFile(logoPath)
            Catch ex As Exception
                Logo = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Logo size from its resolution (scaled by the rate in percent when scaling is on, never wider
    ''' than the printable width) and its place by LogoAlign at the top margin.
    ''' </summary>
    Public Sub CalcLogoSizeAndPosition()
        ' Printable width is paper width less both side margins, e.g. 80 - 4 - 4 = 72.
        Dim printWidth As Single = Paper.size.Width - Margin.left - Margin.right
        If Logo Is Nothing Then
            LogoSize = New SizeF(0, 0)
        Else
            ' Pixels divided by dots per inch give inches, and times 25.4 give millimetres, e.g.
            ' 600 px at 300 dpi = 2 in = 50.8 mm.
            Dim w As Single = CSng(Logo.Width / Logo.HorizontalResolution * 25.4)
            Dim h As Single = CSng(Logo.Height / Logo.VerticalResolution * 25.4)
            If LogoScaling AndAlso LogoScaleRate > 0 Then
                ' At a rate of 50 the 50.8 mm logo becomes 25.4 mm wide, with the height scaled by
                ' the same factor.
                w = CSng(w * LogoScaleRate / 100)
                h = CSng(h * LogoScaleRate / 100)
            End If
            ' A logo wider than the printable width is shrunk with its aspect ratio kept, e.g. 100
            ' x 40 into 72 gives 72 x 28.8. The w > 0 test keeps the divisor non-zero.
            If w > printWidth AndAlso w > 0 Then
                h = h * printWidth / w
                w = printWidth
            End If
            LogoSize = New SizeF(w, h)
        End If
        ' Any alignment value other than 0 or 2 centres the logo.
        Select Case LogoAlign
            Case 0
                LogoPosition = New PointF(Margin.left, Margin.top)
            Case 2
                ' The logo's right edge meets the right margin, e.g. 4 + 72 - 50.8 = 25.2.
                LogoPosition = New PointF(Margin.left + printWidth - LogoSize.Width, Margin.top)
            Case Else
                ' The free width is split evenly on both sides, e.g. 4 + (72 - 50.8) / 2 = 14.6.
                LogoPosition = New PointF(Margin.left + (printWidth - LogoSize.Width) / 2, Margin.top)
        End Select
    End Sub

End Class
