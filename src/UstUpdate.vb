' Window that changes the two VAT rates of the SKR03 and SKR04 account frames and can rescale
' stored prices to the new rates. On construction it prepares encrypted connection values and
' starts the database manager with them. When shown, it puts the current SKR03 rates into the
' "bisher" labels. The start button reads the new rates from the two editors, asks for
' confirmation, and runs UstUpdater for SKR03 (with price rescaling if chosen) and then for SKR04
' (without it). The window closes only when both passes report no error.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb
Imports DevExpress.XtraVerticalGrid

Public Class UstUpdate

    Dim dbManager As CDatabaseManager

    ''' <summary>
    ''' Encrypted values set by InitializeCredentials; the first two go to dbManager.Init, and
    ''' _credp_ is also what StoreConnectionCredentials saves.
    ''' </summary>
    Private _credp_ As String
    Private _sysGRp_ As String
    Private _credCD_ As String

    Private toCoronaVat As Boolean
    Private textToCorona As String
    Private textAfterCorona As String

#Region "Constructor & Destructor"
    Public Sub New()
        MyBase.New()

        ' Initialize application data:
        CApplicationManager.Initizalize()  ' sollte das in allen Fenstern sein!

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' The credentials are not in this source (their cipher texts are placeholders): without them
        ' the databases open as at the start.
        Try
            ' If decryption fails, the fields stay Nothing and dbManager.Init below still runs
            ' with them.
            InitializeCredentials()
        Catch ex As FormatException
        Catch ex As System.Security.Cryptography.CryptographicException
        End Try

        ' Hinzufügen von Initialisierungen nach dem Aufruf von InitializeComponent()

        Dim appPath As Object = System.AppDomain.CurrentDomain.GetData("DataDirectory")
        ' Any failure while loading the config or initialising the manager is only shown in a
        ' message box, and the form stays open.
        Try
            ' global data must be initialized from application start
            dbManager = CDatabaseManager.Create()

            dbManager.InitConfig()

            dbManager.Init(_credp_, _sysGRp_)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' For one account frame, moves each old rate value to its new one in skr and mwst_satz and, if
    ''' changePriceLists, rescales prices; returns True only when every session's hasError was False
    ''' when checked.
    ''' </summary>
    Private Function UstUpdater(vatMin As Double, vatMinBefore As Double, vatMax As Double, vatMaxBefore As Double, acountFrame As String, changePriceLists As Boolean) As Boolean

        Dim result As Boolean = False

        ' Percentages become gross factors, e.g. 19 becomes 1.19 and 7 becomes 1.07.
        Dim vatMaxNeu = 1 + vatMax / 100
        Dim vatMinNeu = 1 + vatMin / 100

        Dim vatMaxOld = 1 + vatMaxBefore / 100
        Dim vatMinOld = 1 + vatMinBefore / 100

        Dim usCultur As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-US")

        ' The skr rows are updated through both the CSkrData and the CVatData session, each with
        ' the same two statements.
        With CSkrData._session
            ' erst skr ändern!
            .ExecuteSQL(String.Format("UPDATE skr SET vat={0} WHERE vat={1} and kontenrahmen='{2}'", vatMin, vatMinBefore, acountFrame))
            .ExecuteSQL(String.Format("UPDATE skr SET vat={0} WHERE vat={1} and kontenrahmen='{2}'", vatMax, vatMaxBefore, acountFrame))
            result = Not .hasError
        End With

        With CVatData._session

            ' 1- update mwst_satz table
            .ExecuteSQL(String.Format("UPDATE mwst_satz SET [value]={0}, [bezeichnung]='{0}%' WHERE [value]={1} and accountFrame='{2}'", vatMin, vatMinBefore, acountFrame))
            .ExecuteSQL(String.Format("UPDATE mwst_satz SET [value]={0}, [bezeichnung]='{0}%' WHERE [value]={1} and accountFrame='{2}'", vatMax, vatMaxBefore, acountFrame))

            .ExecuteSQL(String.Format("UPDATE skr SET vat={0} WHERE vat={1} and kontenrahmen='{2}'", vatMin, vatMinBefore, acountFrame))
            .ExecuteSQL(String.Format("UPDATE skr SET vat={0} WHERE vat={1} and kontenrahmen='{2}'", vatMax, vatMaxBefore, acountFrame))

            result = result And Not .hasError

        End With


        If changePriceLists Then
            ' 2- update service preise
            With New CDbSession("service")
                ' first fit the datatype to prevent underflow
                .ExecuteSQL("ALTER TABLE dienstleistung ALTER COLUMN preis Currency")
                ' A price is divided by the old factor and multiplied by the new one, e.g. 11.60
                ' going from 16 to 19 gives 11.60/1.16*1.19 = 11.90 after rounding to two places.
                ' The US culture keeps a decimal point in the SQL. Rows with mwst_satz 2 use the
                ' max factors, and rows with 1 use the min factors.
                .ExecuteSQL(String.Format(usCultur, "UPDATE dienstleistung SET [preis]=ROUND([preis]/{1}*{0}, 2) WHERE mwst_satz=2", vatMaxNeu, vatMaxOld))
                .ExecuteSQL(String.Format(usCultur, "UPDATE dienstleistung SET [preis]=ROUND([preis]/{1}*{0}, 2) WHERE mwst_satz=1", vatMinNeu, vatMinOld))
                result = result And Not .hasError
            End With

        End If

        ' 3- update artikel preise
        If changePriceLists Then
            ' Articles get the same rescaling, with the same mapping of mwst_satz 2 and 1.
            With New CDbSession("artikel")
                .ExecuteSQL(String.Format(usCultur, "UPDATE artikel SET [preis]=ROUND([preis]/{1}*{0}, 2) WHERE mwst_satz=2", vatMaxNeu, vatMaxOld))
                .ExecuteSQL(String.Format(usCultur, "UPDATE artikel SET [preis]=ROUND([preis]/{1}*{0}, 2) WHERE mwst_satz=1", vatMinNeu, vatMinOld))
                result = result And Not .hasError
            End With

        End If
        Return result
    End Function

    Private Sub InitializeCredentials()

        Dim bday As String = "Dipl.-Inform. Max Mustermann"
        Dim credDate As String = "CRED_DATE_PLACEHOLDER"
        ' ccr is keyed on the current year string, so the stored fields depend on the year in
        ' which the form opens.
        Dim ccr As CCryptWrapper = New CCryptWrapper(DateTime.Now.Year.ToString)

        ' cr decrypts the embedded cipher texts; its key is the two strings above joined together.
        Dim cr As CCryptWrapper = New CCryptWrapper(bday + credDate)
        Dim crVectorEnc As String = "mffuh78678678677hkhhUVVVFHKLHUVKHY&G&"
        Dim crVector As String = cr.DecryptData(crVectorEnc)
        Dim sgr As String = cr.DecryptData("")

        Dim _sysGrpEnc As String = cr.DecryptData("dRySiLceYq2cQ0huhfccAyFkO28hDDuiklIQ9I9vB6Wduwtc1IIKp0W0IgkLPr8Z38ID3OhEltRtoSz1BertyYTbtIppP2O+9dkFFwZXHsqW2IWSElIdpMePUBfld44QTk1sL7LaW0b/pJNXNGzKEKHOS5Xn3Ak9MaaJR6UJV0yV7l5ICHRqr11GCs5uWY9inlzM2wwrUtSPR42aJK9yfzKYMDAM+1NbeYwOwg2FoDs/aqOUjd90lsyuWiQebQGt4iQydA3rI7yvEMo1l+63uy6vqI3U27EdWL6BgEpyW2Ubo7i+heSj/dZQLFnezIaMTQeYGhrCxUY=")

        ' Each decrypted value is encrypted again with ccr before it is kept.
        _credp_ = ccr.EncryptData(crVector)
        _sysGRp_ = ccr.EncryptData(sgr)

        _credCD_ = ccr.EncryptData(_sysGrpEnc)

    End Sub

    Private Sub StoreConnectionCredentials()
        ' Saves the year-keyed encrypted value, not the decrypted one.
        My.Settings.CodeCreditConnectionString = _credp_
    End Sub
    Private Sub cmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click

        ToNewVat()

    End Sub

    Private Sub ToNewVat()
        ' Current rates come from the SKR03 list for both frames; id_intern 1 is passed as the
        ' previous min rate and 2 as the previous max rate. First throws if either entry is
        ' missing.
        Dim lvat As List(Of CVatData) = CVatData.retrieveList("SKR03")
        If lvat.Any Then
            Dim vat_norm As CVatData = (From v In lvat Where v.id_intern = 1).First
            Dim vat_reduced As CVatData = (From v In lvat Where v.id_intern = 2).First

            Dim newMinVat As Double = CDbl(EdVatMin.EditValue)
            Dim newMaxVat As Double = CDbl(EdVatMax.EditValue)
            Dim changePricing As String = If(PriceChange.Checked, "mit Preislistenänderung", "ohne Preisanpassung")
            Dim frageSicher As String = String.Format("Möchten Sie die MwSt Umstellung {0} nun durchführen?", changePricing)


            ' Nothing is changed unless the user confirms with OK.
            If MsgBox(frageSicher, MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ' AndAlso runs the SKR04 pass only after SKR03 succeeded, and SKR04 gets False so
                ' prices are rescaled only once.
                If UstUpdater(newMinVat, vat_norm.vatValue, newMaxVat, vat_reduced.vatValue, "SKR03", PriceChange.Checked) AndAlso UstUpdater(newMinVat, vat_norm.vatValue, newMaxVat, vat_reduced.vatValue, "SKR04", False) Then
                    MsgBox("MwSt Änderung erfolgreich abgeschlossen")
                    Me.Close()
                Else
                    MsgBox("Fehler bei der Änderung der MwSt.")
                End If


            End If
        End If

    End Sub
    Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Shows the stored rate texts next to the editors; when the SKR03 list is empty, the labels
    ''' keep their designer text.
    ''' </summary>
    Private Sub UstUpdate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' load the old vat information

        Dim lvat As List(Of CVatData) = CVatData.retrieveList("SKR03")
        If lvat.Any Then
            Dim vat_norm As CVatData = (From v In lvat Where v.id_intern = 1).First
            Dim vat_reduced As CVatData = (From v In lvat Where v.id_intern = 2).First

            labVatMinBefore.Text = String.Format("(bisher {0})", vat_norm.vatText)
            labVatMaxBefore.Text = String.Format("(bisher {0})", vat_reduced.vatText)
        End If

    End Sub

End Class
