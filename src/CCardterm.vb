' Wraps the native cardterm32.dll card-terminal interface for .NET callers. Exports that exchange
' only a Short status are declared Public and called directly. Every export that takes text is
' declared Private under an underscore name and reached through a Public Shared wrapper carrying
' the export's own name, which first turns each String into a zero-terminated array of one byte
' per character with ToByteArray. Wrappers that get text back allocate a Char buffer, hand it to
' the export and convert it into their ByRef String after the call. Each call reports twice,
' through the TCS_ERR return value and through the ByRef Short (tcs_rc, i or s), and the class
' holds no fields of its own.
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

Public Class CCardTerm
#Region "    Definitionen / Aliase"
    ''' <summary>
    ''' Has no As clause, so its underlying type is Integer; the values step by &amp;H10, and one of
    ''' them is passed as zahlart to tcs_buch_wkz, tcs_buch_konto, tcs_buch_wawi, tcs_buch_flotte
    ''' and tcs_buch_manuell.
    ''' </summary>
    Enum CC_BITMAP
        CC_ELV = &H0
        CC_GK = &H10
        CC_POZ = &H20
        CC_PIN = &H30
        CC_LIMIT = &H40
    End Enum
    ''' <summary>
    ''' Backed by Byte, so every value must lie in 0 to 255; it is passed as c to tcs_verwaltung and
    ''' as zahlart or txzahlart to tcs_call, tcs_call_status, tcs_buch_status, tcs_buch_xstatus,
    ''' tcs_auto_vor and tcs_auto_end.
    ''' </summary>
    Enum TCS_MANAGMENT_FUNCTION As Byte
        INSTR_KAS_SUM = &H10 '  ' Kassensummenbon '  Ausdruck der Summe aller Transaktionen vom Bedienknopf -> Selektiert oder von der Wawi
        INSTR_KAS_BEL = &H11 ' Kassenbeleg '  Ausdruck eines Kassenbons einer schon durchführten Transaktion. Aufruf vom Bedienknopf - Selektiert oder von der Wawi
        INSTR_UMS_BEL = &H12 '  Umsatzbeleg ' Kassenverschiedene Umsätze aufzählung'  Aufruf von der WAWI. Wird auf der Kasse nicht selektiert.

        INSTR_BEL_WDRU = &H20 ' Belegwiederholung '  Aufruf vom Bedienterminal keine Eingabemöglichkeit von Belegnr.Kassenbeleg ausdrucken.Falls diese Funktion ausgewählt wird, wird der letzte Beleg gedruckt
        INSTR_KAS_ABSCH = &H50 ' Kassenabschluss '  Aufruf vom Bedienterminal oder über die Wawi
        INSTR_EINREICH = &H52 ' Einreichung '  Aufruf vom Bedienterminal oder über die Wawi
        INSTR_DIAGN = &H70 ' Diagnose '  Aufruf vom Bedienterminal oder über die Wawi -> Die Diagnose wird angetriggert. Zur Auswahl der Zahlarten werden keine Parameter benötigt.
        INSTR_K_DIAGN = &H71 ' Kurzdiagnose '  Aufruf vom Bedienterminal oder über die Wawi
        INSTR_TEST = &H79 ' Testfunktion '  Aufruf vom Bedienterminal oder über die Wawi. Ist auf Servicebene möglich oder durch geänderte Konfiguration über Wawi oder Konfigurierungsterminal.
        INSTR_DATE_TIME = &H91 ' Datum und Uhrzeit '  Ein/Ausgabe von Datum und Uhrzeit
        INSTR_TERM_INIT = &H93 ' Terminal Initialisierung '  Über die Wawi kann veranlasst werden, dass die INibs ausgelesen wird und für die nächste Transaktion verwendet werden.
        INSTR_PASSWORT = &H95 ' Kassierer an- abmeldung '  Ein/Ausgabe Kassierer Passwort.
        ''' <summary>
        ''' Members need not be in ascending order; this one has the lowest value although it is
        ''' declared last.
        ''' </summary>
        INSTR_STATUS_POLL = 1 ' Abfrage der aktuellen Statusinformation einer Transaktion '  Intern
    End Enum
    ''' <summary>
    ''' Backed by Short to match the declared return type of every export; members without an
    ''' explicit value take the previous member's value plus one, so TCS_ANMELD is 3 and TCS_ABMELD
    ''' restarts the count at 4, making TCS_PACKERR 5 and TCS_FBETRAG 11.
    ''' </summary>
    Enum TCS_ERR As Short
        TCS_OK = 0
        TCS_LOGERR
        TCS_COMERR
        TCS_ANMELD
        TCS_ANMELDWKZ = 16
        TCS_ABMELD = 4
        TCS_PACKERR
        TCS_COMTIMEOUT
        TCS_ACK
        TCS_NAK
        TCS_CRCERR
        TCS_ABBRUCH
        TCS_FBETRAG
        TCS_FWKZ = 17
        ''' <summary>
        ''' Resets the count after TCS_FWKZ = 17, so TCS_PRINTERR, TCS_PRINT and TCS_NOTERM become
        ''' 13, 14 and 15; without this line TCS_PRINTERR would become 18 and clash with
        ''' TCS_VERFALL.
        ''' </summary>
        TCS_UNKNOWN = 12
        TCS_PRINTERR
        TCS_PRINT
        TCS_NOTERM
        ''' <summary>
        ''' Jumps past 16 and 17, which TCS_ANMELDWKZ and TCS_FWKZ already hold, so TCS_MANUELL
        ''' through TCS_WAWI become 19 to 23; inserting or moving any member without an explicit
        ''' value shifts the numbers after it.
        ''' </summary>
        TCS_VERFALL = 18
        TCS_MANUELL
        TCS_KONTO
        TCS_ERROR
        TCS_FLOTTE
        TCS_WAWI
        TCS_NOK = 99
    End Enum
#End Region
#Region "    Funktionsdeklarationen"
    'Verwendung von ASCIIZ-Strings !!!, deswegen keine Verwendung von
    'Leerzeichen in den Parametern.
    'den Return- und den Format-Code beachten !!!

    Declare Unicode Function tcs_anmeld_wkz Lib "cardterm32.dll" (ByRef i As Short) As TCS_ERR
    ''' <summary>
    ''' Like the other Public declarations here, this export takes only a ByRef Short, so it needs
    ''' no string conversion and has no wrapper.
    ''' </summary>
    Declare Unicode Function tcs_status_poll Lib "cardterm32.dll" (ByRef i As Short) As TCS_ERR
    ''' <summary>
    ''' Private with an underscore name and an Alias for the real export, so the Public wrapper
    ''' below can use the export's own name and accept a String instead of a Byte array.
    ''' </summary>
    Private Declare Unicode Function _tcs_anmeld_wkz_log Lib "cardterm32.dll" Alias "tcs_anmeld_wkz_log" (ByVal log() As Byte, ByRef i As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_add_logfile_suffix Lib "cardterm32.dll" Alias "tcs_add_logfile_suffix" (ByVal log() As Byte) As TCS_ERR

    Private Declare Unicode Function _tcs_buch_wkz Lib "cardterm32.dll" Alias "tcs_buch_wkz" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As CC_BITMAP, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_buch_konto Lib "cardterm32.dll" Alias "tcs_buch_konto" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As CC_BITMAP, ByVal split() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_buch_wawi Lib "cardterm32.dll" Alias "tcs_buch_wawi" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As CC_BITMAP, ByVal kdnr() As Byte, ByVal wawi() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_buch_flotte Lib "cardterm32.dll" Alias "tcs_buch_flotte" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As CC_BITMAP, ByVal flotte() As Byte, ByRef tcs_rc As Short) As TCS_ERR

    Private Declare Unicode Function _tcs_buch_manuell Lib "cardterm32.dll" Alias "tcs_buch_manuell" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As CC_BITMAP, ByVal kknr() As Byte, ByVal kkverfall() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_storno_wkz Lib "cardterm32.dll" Alias "tcs_storno_wkz" (ByVal in_vbeleg() As Byte, ByVal betrag() As Byte, ByVal wkz() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_storno_manuell Lib "cardterm32.dll" Alias "tcs_storno_manuell" (ByVal in_vbeleg() As Byte, ByVal kknr() As Byte, ByVal kkverfall() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_verwaltung Lib "cardterm32.dll" Alias "tcs_verwaltung" (ByVal c As TCS_MANAGMENT_FUNCTION, ByVal s1() As Byte, ByVal s2() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Declare Unicode Function tcs_abmeld Lib "cardterm32.dll" (ByRef s As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_abmeld_log Lib "cardterm32.dll" Alias "tcs_abmeld_log" (ByVal log() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Declare Unicode Function tcs_abbruch Lib "cardterm32.dll" (ByRef tcs_rc As Short) As TCS_ERR
    Declare Unicode Function tcs_kartelesen Lib "cardterm32.dll" (ByRef tcs_rc As Short) As TCS_ERR
    ''' <summary>
    ''' rc_allstatus is an output here: the wrapper passes a preallocated Char array ByRef and reads
    ''' it back after the call.
    ''' </summary>
    Private Declare Unicode Function _tcs_kartendaten Lib "cardterm32.dll" Alias "tcs_kartendaten" (ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_test Lib "cardterm32.dll" Alias "tcs_test" (ByVal s() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Declare Unicode Function tcs_abfrage Lib "cardterm32.dll" (ByRef tcs_rc As Short) As TCS_ERR
    Declare Unicode Function tcs_sw_abfrage Lib "cardterm32.dll" (ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_sw_konfig Lib "cardterm32.dll" Alias "tcs_sw_konfig" (ByVal s() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_gutschrift Lib "cardterm32.dll" Alias "tcs_gutschrift" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal pan() As Byte, ByVal verfall() As Byte, ByRef tcs_rc As Short) As TCS_ERR
    ''' <summary>
    ''' Unlike the booking calls, zahlart here is text and the numeric selector travels separately
    ''' as txzahlart.
    ''' </summary>
    Private Declare Unicode Function _tcs_call Lib "cardterm32.dll" Alias "tcs_call" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal betreiber() As Byte, ByVal zahlart() As Byte, ByVal kassierer() As Byte, ByVal txzahlart As TCS_MANAGMENT_FUNCTION, ByRef tcs_rc As Short) As TCS_ERR

    Private Declare Unicode Function _tcs_call_status Lib "cardterm32.dll" Alias "tcs_call_status" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal betreiber() As Byte, ByVal zahlart() As Byte, ByVal kassierer() As Byte, ByVal txzahlart As TCS_MANAGMENT_FUNCTION, ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_textanzeige Lib "cardterm32.dll" Alias "tcs_textanzeige" (ByVal text1() As Byte, ByVal text2() As Byte, ByVal text3() As Byte, ByVal text4() As Byte, ByVal text5() As Byte, ByVal text6() As Byte, ByVal text7() As Byte, ByVal text8() As Byte, ByVal zeit As Integer, ByVal beep As Integer, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_textanzfunkt Lib "cardterm32.dll" Alias "tcs_textanzfunkt" (ByVal text1() As Byte, ByVal text2() As Byte, ByVal text3() As Byte, ByVal text4() As Byte, ByVal text5() As Byte, ByVal text6() As Byte, ByVal text7() As Byte, ByVal text8() As Byte, ByVal zeit As Integer, ByVal beep As Integer, ByRef tcs_rc As Short) As TCS_ERR
    ''' <summary>
    ''' mac is the only parameter declared As String, so under Declare Unicode it is marshalled as
    ''' UTF-16 text rather than through ToByteArray; rueck_eingabe is a ByRef Byte array that
    ''' carries the entered data back.
    ''' </summary>
    Private Declare Unicode Function _tcs_textanznum Lib "cardterm32.dll" Alias "tcs_textanznum" (ByVal text1() As Byte, ByVal text2() As Byte, ByVal text3() As Byte, ByVal text4() As Byte, ByVal text5() As Byte, ByVal text6() As Byte, ByVal text7() As Byte, ByVal text8() As Byte, ByVal zeit As Integer, ByVal beep As Integer, ByVal taste As Integer, ByVal len_mindaten As Integer, ByVal len_maxdaten As Integer, ByVal echo As Integer, ByVal mac As String, ByRef rueck_eingabe() As Byte, ByRef tcs_rc As Short) As TCS_ERR


    Private Declare Unicode Function _tcs_textanzeige_alt Lib "cardterm32.dll" Alias "tcs_textanzeige_alt" (ByVal s1() As Byte, ByVal s2() As Byte, ByVal i As Integer, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_textanzfunkt_alt Lib "cardterm32.dll" Alias "tcs_textanzfunkt_alt" (ByVal s1() As Byte, ByVal s2() As Byte, ByVal i As Integer, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_textanznum_alt Lib "cardterm32.dll" Alias "tcs_textanznum_alt" (ByVal s1() As Byte, ByVal s2() As Byte, ByVal s3() As Byte, ByVal s4() As Byte, ByVal i As Integer, ByRef tcs_rc As Short) As TCS_ERR

    ''' <summary>
    ''' Returns two texts, beleg and pan, through ByRef Char arrays whose sizes are chosen by the
    ''' wrapper.
    ''' </summary>
    Private Declare Unicode Function _tcs_buch_status Lib "cardterm32.dll" Alias "tcs_buch_status" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByRef beleg() As Char, ByRef pan() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_buch_xstatus Lib "cardterm32.dll" Alias "tcs_buch_xstatus" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByVal i2 As Integer, ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_storno_status Lib "cardterm32.dll" Alias "tcs_storno_status" (ByVal in_vbeleg() As Byte, ByVal betrag() As Byte, ByVal wkz() As Byte, ByRef beleg() As Char, ByRef pan() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_gutschrift_status Lib "cardterm32.dll" Alias "tcs_gutschrift_status" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal kknr() As Byte, ByVal verfall() As Byte, ByRef beleg() As Char, ByRef pan() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_auto_vor Lib "cardterm32.dll" Alias "tcs_auto_vor" (ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByVal saeule() As Byte, ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_auto_end Lib "cardterm32.dll" Alias "tcs_auto_end" (ByVal beleg() As Byte, ByVal betrag() As Byte, ByVal wkz() As Byte, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByVal flotte() As Byte, ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_auto_storno Lib "cardterm32.dll" Alias "tcs_auto_storno" (ByVal in_vbeleg() As Byte, ByVal betrag() As Byte, ByVal wkz() As Byte, ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR
    Private Declare Unicode Function _tcs_auto_teilstorno Lib "cardterm32.dll" Alias "tcs_auto_teilstorno" (ByVal in_vbeleg() As Byte, ByVal betrag() As Byte, ByVal wkz() As Byte, ByRef rc_allstatus() As Char, ByRef tcs_rc As Short) As TCS_ERR

#End Region

    ''' <summary>
    ''' Maps each character to one byte through AscW and CByte, so 'ä' (U+00E4) becomes &amp;HE4,
    ''' while a character above U+00FF such as '€' (8364) makes CByte throw an OverflowException;
    ''' "12,50" becomes the six bytes &amp;H31 &amp;H32 &amp;H2C &amp;H35 &amp;H30 &amp;H00, and
    ''' Nothing fails at s.Length.
    ''' </summary>
    Private Overloads Shared Function ToByteArray(ByVal s As String) As Byte()
        ' Konvertiert String zu ASCIIZ FIX !!! Nur für CardTerm-Communication.
        Dim asc(s.Length) As Byte
        For i As Integer = 0 To s.Length - 1
            asc(i) = CByte(AscW(s(i)))
        Next i
        ' The extra last element holds the terminator that marks the end of the text for the DLL.
        asc(s.Length) = 0
        Return (asc)
    End Function

    ''' <summary>
    ''' All conversions run before the native call, so when ToByteArray throws, the export is never
    ''' reached and the ByRef Short keeps the caller's value.
    ''' </summary>
    Public Overloads Shared Function tcs_anmeld_wkz_log(ByVal log As String, ByRef i As Short) As TCS_ERR
        Return (_tcs_anmeld_wkz_log(ToByteArray(log), i))
    End Function
    Public Overloads Shared Function tcs_add_logfile_suffix(ByVal log As String) As TCS_ERR
        Return (_tcs_add_logfile_suffix(ToByteArray(log)))
    End Function

    ''' <summary>
    ''' Arguments are converted left to right, so an unconvertible betrag throws before wkz is even
    ''' converted; zahlart is passed as the CC_BITMAP value unchanged.
    ''' </summary>
    Public Overloads Shared Function tcs_buch_wkz(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As CC_BITMAP, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_buch_wkz(ToByteArray(betrag), ToByteArray(wkz), zahlart, tcs_rc))
    End Function
    Public Overloads Shared Function tcs_buch_konto(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As CC_BITMAP, ByVal split As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_buch_konto(ToByteArray(betrag), ToByteArray(wkz), zahlart, ToByteArray(split), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_buch_wawi(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As CC_BITMAP, ByVal kdnr As String, ByVal wawi As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_buch_wawi(ToByteArray(betrag), ToByteArray(wkz), zahlart, ToByteArray(kdnr), ToByteArray(wawi), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_buch_flotte(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As CC_BITMAP, ByVal flotte As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_buch_flotte(ToByteArray(betrag), ToByteArray(wkz), zahlart, ToByteArray(flotte), tcs_rc))
    End Function

    Public Overloads Shared Function tcs_buch_manuell(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As CC_BITMAP, ByVal kknr As String, ByVal kkverfall As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_buch_manuell(ToByteArray(betrag), ToByteArray(wkz), zahlart, ToByteArray(kknr), ToByteArray(kkverfall), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_storno_wkz(ByVal in_vbeleg As String, ByVal betrag As String, ByVal wkz As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_storno_wkz(ToByteArray(in_vbeleg), ToByteArray(betrag), ToByteArray(wkz), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_storno_manuell(ByVal in_vbeleg As String, ByVal kknr As String, ByVal kkverfall As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_storno_manuell(ToByteArray(in_vbeleg), ToByteArray(kknr), ToByteArray(kkverfall), tcs_rc))
    End Function
    ''' <summary>
    ''' Both s1 and s2 must be non-Nothing Strings, because ToByteArray dereferences each one before
    ''' the call.
    ''' </summary>
    Public Overloads Shared Function tcs_verwaltung(ByVal c As TCS_MANAGMENT_FUNCTION, ByVal s1 As String, ByVal s2 As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_verwaltung(c, ToByteArray(s1), ToByteArray(s2), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_abmeld_log(ByVal log As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_abmeld_log(ToByteArray(log), tcs_rc))
    End Function
    ''' <summary>
    ''' Passes a 501-element Char array (indices 0 to 500), which starts out filled with NUL
    ''' characters, and turns the array into the returned string afterwards.
    ''' </summary>
    Public Overloads Shared Function tcs_kartendaten(ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_kartendaten(buffer, tcs_rc)
        ' CStr copies every element of buffer, not just the text before the first NUL, so
        ' rc_allstatus can end in trailing NUL characters that callers have to cut off themselves.
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
    Public Overloads Shared Function tcs_test(ByVal s As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_test(ToByteArray(s), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_sw_konfig(ByVal s As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_sw_konfig(ToByteArray(s), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_gutschrift(ByVal betrag As String, ByVal wkz As String, ByVal pan As String, ByVal verfall As String, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_gutschrift(ToByteArray(betrag), ToByteArray(wkz), ToByteArray(pan), ToByteArray(verfall), tcs_rc))
    End Function
    Public Overloads Shared Function tcs_call(ByVal betrag As String, ByVal wkz As String, ByVal betreiber As String, ByVal zahlart As String, ByVal kassierer As String, ByVal txzahlart As TCS_MANAGMENT_FUNCTION, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_call(ToByteArray(betrag), ToByteArray(wkz), ToByteArray(betreiber), ToByteArray(zahlart), ToByteArray(kassierer), txzahlart, tcs_rc))
    End Function
    ''' <summary>
    ''' Converts the five text inputs like tcs_call, then returns the status text through the same
    ''' 501-element buffer handling as tcs_kartendaten.
    ''' </summary>
    Public Overloads Shared Function tcs_call_status(ByVal betrag As String, ByVal wkz As String, ByVal betreiber As String, ByVal zahlart As String, ByVal kassierer As String, ByVal txzahlart As TCS_MANAGMENT_FUNCTION, ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_call_status(ToByteArray(betrag), ToByteArray(wkz), ToByteArray(betreiber), ToByteArray(zahlart), ToByteArray(kassierer), txzahlart, buffer, tcs_rc)
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
    Public Overloads Shared Function tcs_textanzeige(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal zeit As Integer, ByVal beep As Integer, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_textanzeige(ToByteArray(text1), ToByteArray(text2), ToByteArray(text3), ToByteArray(text4), ToByteArray(text5), ToByteArray(text6), ToByteArray(text7), ToByteArray(text8), zeit, beep, tcs_rc))
    End Function
    Public Overloads Shared Function tcs_textanzfunkt(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal zeit As Integer, ByVal beep As Integer, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_textanzfunkt(ToByteArray(text1), ToByteArray(text2), ToByteArray(text3), ToByteArray(text4), ToByteArray(text5), ToByteArray(text6), ToByteArray(text7), ToByteArray(text8), zeit, beep, tcs_rc))
    End Function
    ''' <summary>
    ''' The entered value comes back as bytes rather than Chars, so the method builds a byte array
    ''' to send, lets the export fill it, and widens the bytes into a Char buffer before building
    ''' the String.
    ''' </summary>
    Public Overloads Shared Function tcs_textanznum(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal zeit As Integer, ByVal beep As Integer, ByVal taste As Integer, ByVal len_mindaten As Integer, ByVal len_maxdaten As Integer, ByVal echo As Integer, ByVal mac As String, ByRef rueck_eingabe As String, ByRef tcs_rc As Short) As TCS_ERR
        ' This NUL-filled buffer is used twice, first as the seed for the byte array sent to the
        ' export and then as the target for the bytes that come back.
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        ' CStr gives a string of 501 NUL characters, and ToByteArray turns it into 502 zero bytes
        ' (501 plus the terminator), which is the size offered to the export.
        Dim eingabe() As Byte = ToByteArray(CStr(buffer))
        result = _tcs_textanznum(ToByteArray(text1), ToByteArray(text2), ToByteArray(text3), ToByteArray(text4), ToByteArray(text5), ToByteArray(text6), ToByteArray(text7), ToByteArray(text8), zeit, beep, taste, len_mindaten, len_maxdaten, echo, mac, eingabe, tcs_rc)
        ' Math.Min keeps the copy inside both arrays; for example, 502 returned bytes copy only
        ' indices 0 to 500 and drop the last, while a shorter returned array leaves the remaining
        ' buffer slots NUL.
        For i As Integer = 0 To Math.Min(eingabe.Length, buffer.Length) - 1
            ' ChrW widens each byte to the character with the same code, reversing ToByteArray, so
            ' &HE4 comes back as 'ä'.
            buffer(i) = ChrW(eingabe(i))
        Next i
        ' buffer is never passed to the export, so rueck_eingabe always has 501 characters, with
        ' NUL padding after the entered text.
        rueck_eingabe = CStr(buffer)
        Return (result)
    End Function
    ''' <summary>
    ''' The three _alt wrappers follow the same pattern as the others: each string is converted,
    ''' while the Integer i and the ByRef status pass through unchanged.
    ''' </summary>
    Public Overloads Shared Function tcs_textanzeige_alt(ByVal s1 As String, ByVal s2 As String, ByVal i As Integer, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_textanzeige_alt(ToByteArray(s1), ToByteArray(s2), i, tcs_rc))
    End Function
    Public Overloads Shared Function tcs_textanzfunkt_alt(ByVal s1 As String, ByVal s2 As String, ByVal i As Integer, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_textanzfunkt_alt(ToByteArray(s1), ToByteArray(s2), i, tcs_rc))
    End Function
    Public Overloads Shared Function tcs_textanznum_alt(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal i As Integer, ByRef tcs_rc As Short) As TCS_ERR
        Return (_tcs_textanznum_alt(ToByteArray(s1), ToByteArray(s2), ToByteArray(s3), ToByteArray(s4), i, tcs_rc))
    End Function

    ''' <summary>
    ''' Returns beleg from a 7-character buffer (indices 0 to 6) and pan from a 101-character
    ''' buffer; like the other output buffers, both are copied whole, so they can carry trailing NUL
    ''' characters.
    ''' </summary>
    Public Overloads Shared Function tcs_buch_status(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByRef beleg As String, ByRef pan As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer1(6), buffer2(100) As Char
        Dim result As TCS_ERR
        result = _tcs_buch_status(ToByteArray(betrag), ToByteArray(wkz), zahlart, buffer1, buffer2, tcs_rc)
        beleg = CStr(buffer1)
        pan = CStr(buffer2)
        Return (result)
    End Function
    ''' <summary>
    ''' The Integer i goes to the export unchanged; the status text comes back through the same
    ''' 501-element buffer as in tcs_kartendaten.
    ''' </summary>
    Public Overloads Shared Function tcs_buch_xstatus(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByVal i As Integer, ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_buch_xstatus(ToByteArray(betrag), ToByteArray(wkz), zahlart, i, buffer, tcs_rc)
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
    ''' <summary>
    ''' Uses the same 7- and 101-character output buffers as tcs_buch_status, while in_vbeleg is
    ''' sent as a converted input before betrag and wkz.
    ''' </summary>
    Public Overloads Shared Function tcs_storno_status(ByVal in_vbeleg As String, ByVal betrag As String, ByVal wkz As String, ByRef beleg As String, ByRef pan As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer1(6), buffer2(100) As Char
        Dim result As TCS_ERR
        result = _tcs_storno_status(ToByteArray(in_vbeleg), ToByteArray(betrag), ToByteArray(wkz), buffer1, buffer2, tcs_rc)
        beleg = CStr(buffer1)
        pan = CStr(buffer2)
        Return (result)
    End Function
    ''' <summary>
    ''' The same two output buffers as tcs_buch_status; kknr and verfall must contain only
    ''' characters up to U+00FF, or the conversion throws before the export is called.
    ''' </summary>
    Public Overloads Shared Function tcs_gutschrift_status(ByVal betrag As String, ByVal wkz As String, ByVal kknr As String, ByVal verfall As String, ByRef beleg As String, ByRef pan As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer1(6), buffer2(100) As Char
        Dim result As TCS_ERR
        result = _tcs_gutschrift_status(ToByteArray(betrag), ToByteArray(wkz), ToByteArray(kknr), ToByteArray(verfall), buffer1, buffer2, tcs_rc)
        beleg = CStr(buffer1)
        pan = CStr(buffer2)
        Return (result)
    End Function

    ''' <summary>
    ''' saeule is converted like the other inputs, and the status text comes back through a
    ''' 501-element buffer that is copied whole into rc_allstatus.
    ''' </summary>
    Public Overloads Shared Function tcs_auto_vor(ByVal betrag As String, ByVal wkz As String, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByVal saeule As String, ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_auto_vor(ToByteArray(betrag), ToByteArray(wkz), zahlart, ToByteArray(saeule), buffer, tcs_rc)
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
    ''' <summary>
    ''' Here beleg is an input sent through ToByteArray, unlike the beleg output of tcs_buch_status;
    ''' the result travels in rc_allstatus as in tcs_auto_vor.
    ''' </summary>
    Public Overloads Shared Function tcs_auto_end(ByVal beleg As String, ByVal betrag As String, ByVal wkz As String, ByVal zahlart As TCS_MANAGMENT_FUNCTION, ByVal flotte As String, ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_auto_end(ToByteArray(beleg), ToByteArray(betrag), ToByteArray(wkz), zahlart, ToByteArray(flotte), buffer, tcs_rc)
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
    ''' <summary>
    ''' Takes the same inputs and uses the same buffer handling as tcs_auto_teilstorno below; the
    ''' two differ only in which export they call.
    ''' </summary>
    Public Overloads Shared Function tcs_auto_storno(ByVal in_vbeleg As String, ByVal betrag As String, ByVal wkz As String, ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_auto_storno(ToByteArray(in_vbeleg), ToByteArray(betrag), ToByteArray(wkz), buffer, tcs_rc)
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
    ''' <summary>
    ''' in_vbeleg, betrag and wkz are converted in that order before the call, and rc_allstatus
    ''' receives the whole 501-element buffer, including any trailing NUL characters.
    ''' </summary>
    Public Overloads Shared Function tcs_auto_teilstorno(ByVal in_vbeleg As String, ByVal betrag As String, ByVal wkz As String, ByRef rc_allstatus As String, ByRef tcs_rc As Short) As TCS_ERR
        Dim buffer(500) As Char
        Dim result As TCS_ERR
        result = _tcs_auto_teilstorno(ToByteArray(in_vbeleg), ToByteArray(betrag), ToByteArray(wkz), buffer, tcs_rc)
        rc_allstatus = CStr(buffer)
        Return (result)
    End Function
End Class
