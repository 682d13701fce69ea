' Wraps a TSE API object that CTseAPIFactory creates for the configured manufacturer, and uses the
' IsAvailable flag, which initialisation, setup, checks and decommissioning all set. InitTseModule
' disposes any previous API object, then creates and initialises a new one from configTseData. The
' constructor calls it only when the profile loaded and names a drive. Signing a receipt checks
' the signing interface, self-test and time, then starts and finishes a transaction and builds the
' QR data from both results. QR and ident text come from a CTseBonGermany record built from the
' receipt.
Imports TseAPI
Imports calrodex.TSE

Partial Public NotInheritable Class CTseWrapperGermany
    Inherits CTseWrapperBase

    ''' <summary>
    ''' ZDA-Kennung
    ''' </summary>
    Private zdaId As String

    ''' <summary>
    ''' Signaturzertifikat
    ''' </summary>
    Private sigCert As System.Security.Cryptography.X509Certificates.X509Certificate

    ''' <summary>
    ''' Ausstellerzertifikat
    ''' </summary>
    Private issuerCert As System.Security.Cryptography.X509Certificates.X509Certificate

    ''' <summary>
    ''' API für TSE
    ''' </summary>
    Private myTseApi As CTseAPIBase


    ''' <summary>
    ''' Anzahl der Blöcke
    ''' </summary>
    Private numberofBlocks As UInt32 = 0

    ''' <summary>
    ''' TransaktionsNummer
    ''' </summary>
    Private startedTransactionNumber As UInt64
    Private isReadOnly As Boolean = False

    Public ReadOnly Property VersionOfApiPostfix As String
        Get
            Return "-" & versionOfAPI
        End Get
    End Property

    Private versionOfAPI As String

    Private configTseData As TseProfileValues

    Protected transaction As CTransactionData


    Public Sub New(config As TseProfileValues)
        configTseData = config

        ' When this is skipped, myTseApi stays Nothing. SetupTse, RunSelfTest, DecommissionTse and
        ' ExportTseContent then call InitTseModule themselves.
        If configTseData.Successful And Not String.IsNullOrEmpty(configTseData.TseDrive) Then
            If InitTseModule() Then
            End If

        End If
    End Sub

    Private Sub New()

    End Sub

    Public Overrides Function GetErrorMessage(errNo As CTseAPIBase.TseErrorCode)
        Return myTseApi.GetErrorMessage(errNo)
    End Function

    ''' <summary>
    ''' Probes a manufacturer and drive with a temporary API object that is disposed afterwards, and
    ''' never touches myTseApi. The probe runs only while IsAvailable is False; otherwise it returns
    ''' TSE_ERROR_NOERROR without testing.
    ''' </summary>
    Public Overrides Function TestTseModule(manufacturer As String, driveletter As String) As CTseAPIBase.TseErrorCode

        Dim errResult As CTseAPIBase.TseErrorCode = CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR

        Try
            If Not IsAvailable Then
                Dim TseModule As CTseAPIBase

                TseModule = CTseAPIFactory.Create(manufacturer)

                If IsNothing(TseModule) Then
                    IsAvailable = False
                Else
                    ' A failed Init still counts as available when the self-test under client
                    ' "unknown" returns TSE_ERROR_CLIENT_NOT_REGISTERED, and that code is then
                    ' returned.
                    If TseModule.Init(Nothing, driveletter) <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
                        errResult = TseModule.TseRunSelfTest("unknown")
                        IsAvailable = (errResult = CTseAPIBase.TseErrorCode.TSE_ERROR_CLIENT_NOT_REGISTERED)
                    Else
                        IsAvailable = True
                    End If
                    TseModule.Dispose()
                End If

            End If
        Catch ex As Exception
            IsAvailable = False
        End Try

        Return errResult
    End Function

    Public Overrides Function ReinitTseWithNewConfig(config As TseProfileValues) As Boolean
        configTseData = config
        Return InitTseModule()
    End Function

    ''' <summary>
    ''' A null factory result or any exception leaves IsAvailable False, and the return value is
    ''' that flag. The old API object is disposed before its replacement is created.
    ''' </summary>
    Public Overrides Function InitTseModule() As Boolean
        Try
            If myTseApi IsNot Nothing Then
                myTseApi.Dispose()
                myTseApi = Nothing
            End If

            myTseApi = CTseAPIFactory.Create(configTseData.Manufacturer)

            If IsNothing(myTseApi) Then
                IsAvailable = False
            Else
                IsAvailable = myTseApi.Init(configTseData.ClientId, configTseData.TseDrive) = CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR
            End If
        Catch ex As Exception
            IsAvailable = False
        End Try

        Return IsAvailable
    End Function

    ''' <summary>
    ''' Runs device setup with PUK, PIN and time-admin PIN from the new config and sets the TSE time
    ''' right after a success. If no API object can be created, it returns False with IsAvailable
    ''' already cleared by InitTseModule.
    ''' </summary>
    Public Overrides Function SetupTse(config As TseProfileValues) As Boolean
        configTseData = config

        If IsNothing(myTseApi) Then
            InitTseModule()
            If IsNothing(myTseApi) Then
                Return False
            End If
        End If

        Dim clientId As String = configTseData.ClientId

        Dim result As CTseAPIBase.TseErrorCode = myTseApi.TseSetup(configTseData.Puk.ToByteArray(), configTseData.Pin.ToByteArray(), configTseData.TimeAdminPin.ToByteArray(), clientId)
        If result = CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
            IsAvailable = True
            myTseApi.EasyUpdateTime()
        Else
            IsAvailable = False
        End If
        Return IsAvailable
    End Function

    ''' <summary>
    ''' With a usable API object and an inactive signing interface, it runs a self-test if none has
    ''' passed and updates the time if it is invalid, then reads the info again. Only an active
    ''' interface yields TSE_ERROR_NOERROR, and a failing self-test returns its own code.
    ''' </summary>
    Public Overrides Function IsTseActive() As Integer

        Try
            If IsAvailable And Not IsNothing(myTseApi) Then
                Dim info As CTseAPIBase.TseInfo
                info = myTseApi.GetTseInfo()

                If Not info.isErsInterfaceActive Then
                    If Not info.hasPassedSelftest Then
                        Dim errSelftest = myTseApi.TseRunSelfTest(configTseData.ClientId)
                        If errSelftest <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
                            Return errSelftest
                        End If
                    End If

                    If Not info.hasValidTime Then
                        UpdateTimeOnTse()
                    End If

                    info = myTseApi.GetTseInfo()
                End If

                If Not info.isErsInterfaceActive Then
                    Return CTseAPIBase.TseErrorCode.TSE_ERROR_UNKNOWN
                End If

                Return CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR
            Else
                ' falls die TSE fest definiert ist, dann checken ob in anderem Laufwerk
                If configTseData.Successful = True Then
                    ' This needs CTseManager.Manager to be set; otherwise the exception is caught
                    ' and TSE_ERROR_UNKNOWN is returned.
                    Dim newDrv As String = CTseManager.Manager.FindTse(configTseData.Manufacturer.ToUpper())

                    ' Returns TSE_NOT_FOUND whenever the scan result differs from the configured letter,
                    ' including "" when no drive matches.
                    If Not newDrv = configTseData.TseDrive Then
                        Return CTseAPIBase.TseErrorCode.TSE_NOT_FOUND
                    End If
                End If

                ' Reached when the profile did not load or the scan found the configured letter.
                ' IsAvailable stays False, so later calls take this branch until something sets
                ' the flag True again.
                IsAvailable = False
                Return CTseAPIBase.TseErrorCode.TSE_ERROR_UNKNOWN
            End If

        Catch ex As Exception
            IsAvailable = False
            Return CTseAPIBase.TseErrorCode.TSE_ERROR_UNKNOWN
        End Try
    End Function

    ''' <summary>
    ''' Returns TSE_ERROR_TSE_NOT_INITIALIZED when no API object can be created. The time is set
    ''' only after a passing self-test.
    ''' </summary>
    Public Overrides Function RunSelfTest() As Integer
        Dim errResult As Integer = 0
        If IsNothing(myTseApi) Then
            InitTseModule()

            If IsNothing(myTseApi) Then
                Return CTseAPIBase.TseErrorCode.TSE_ERROR_TSE_NOT_INITIALIZED
            End If
        End If

        errResult = myTseApi.TseRunSelfTest(configTseData.ClientId)

        If errResult = CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
            Dim info As CTseAPIBase.TseInfo = myTseApi.GetTseInfo()
            myTseApi.EasyUpdateTime()
        End If

        Return errResult
    End Function

    ''' <summary>
    ''' The API object is disposed and IsAvailable cleared whatever the decommission result, so
    ''' later work needs a fresh InitTseModule.
    ''' </summary>
    Public Overrides Function DecommissionTse() As Integer
        If IsNothing(myTseApi) Then
            InitTseModule()

            If IsNothing(myTseApi) Then
                Return CTseAPIBase.TseErrorCode.TSE_ERROR_TSE_NOT_INITIALIZED
            End If
        End If

        Dim result = myTseApi.DecommissionTse()

        myTseApi.Dispose()
        myTseApi = Nothing
        IsAvailable = False

        Return result
    End Function

    ''' <summary>
    ''' Needs myTseApi to exist already, because this method does not call InitTseModule.
    ''' </summary>
    Public Overrides Sub FactoryReset()
        myTseApi.TseFactoryReset()
    End Sub


#Region "Bon erstellen"


    Protected Overrides Sub FinishCryptModule()

    End Sub

    Public Overrides Function Encrypt(value As CTseBonBase) As String
        If Not IsAvailable Then Return ""

        Return ""
    End Function


    ''' <summary>
    ''' Every record gets the configured client ID and the "-" postfix from VersionOfApiPostfix.
    ''' </summary>
    Protected Overrides Function CreateRecordHelper(bon As CReceiptIO, _signatureAlgorithm As String, _signatureLastInvoice As String, aesKeyOfCash As String) As CTseBonBase
        Return New CTseBonGermany(configTseData.ClientId, bon, VersionOfApiPostfix, _signatureAlgorithm, _signatureLastInvoice, aesKeyOfCash)
    End Function

#End Region
    ''' <summary>
    ''' Same precondition as FactoryReset: myTseApi must already exist.
    ''' </summary>
    Public Overrides Sub UpdateTimeOnTse()
        myTseApi.EasyUpdateTime()
    End Sub

    ''' <summary>
    ''' The order is interface check, self-test, time, record, start, then finish. Start is retried
    ''' once: after a time update on TSE_ERROR_NO_TIME_SET or TSE_ERROR_WRONG_STATE_NEEDS_TIME_SET,
    ''' or after a self-test plus time update on TSE_ERROR_WRONG_STATE_NEEDS_SELF_TEST.
    ''' Failures throw, but errorMessage is set only on the inactive-interface path.
    ''' </summary>
    Public Overrides Function RecordAndSignBon(bon As CReceiptIO, ByRef errorMessage As String) As TSE.CTseAPIBase.TransactionEssentialData
        Dim strErrorMessage As String = ""

        Dim result As TSE.CTseAPIBase.TransactionReturn

        Dim info As CTseAPIBase.TseInfo = myTseApi.GetTseInfo()

        ' A second GetTseInfo must also report the interface as inactive before the exception is
        ' thrown.
        If Not info.isErsInterfaceActive Then
            ' Such dem Fehler in der TSE
            info = myTseApi.GetTseInfo()

            If Not info.isErsInterfaceActive Then
                strErrorMessage = myTseApi.GetErrorMessage(CTseAPIBase.TseErrorCode.TSE_ERROR_WRONG_STATE_NEEDS_ACTIVE_ERS)
                errorMessage = strErrorMessage

                Throw New Exception(strErrorMessage)
            End If
        End If

        ' A self-test failure here shows up as TransactionStart's return code, which decides the
        ' retry below.
        If Not info.hasPassedSelftest Then
            myTseApi.TseRunSelfTest(configTseData.ClientId)
        End If

        If Not info.hasValidTime Then
            UpdateTimeOnTse()
        End If

        Dim sigAlg = myTseApi.SignatureAlgorithm
        ' The record is built before the transaction starts, because its ProcessData is what
        ' TransactionFinish signs.
        Dim record As CTseBonGermany = CreateRecordHelper(bon, sigAlg, "", "")

        ' Start Transaktion
        result = myTseApi.TransactionStart(configTseData.ClientId)

        If result.returnCode = CTseAPIBase.TseErrorCode.TSE_ERROR_NO_TIME_SET Or result.returnCode = CTseAPIBase.TseErrorCode.TSE_ERROR_WRONG_STATE_NEEDS_TIME_SET Then
            UpdateTimeOnTse()
            ' Try Again
            result = myTseApi.TransactionStart(configTseData.ClientId)
        ElseIf result.returnCode = CTseAPIBase.TseErrorCode.TSE_ERROR_WRONG_STATE_NEEDS_SELF_TEST Then
            ' Time out of sync try selftest before
            myTseApi.TseRunSelfTest(configTseData.ClientId)
            UpdateTimeOnTse()
            ' Try Again
            result = myTseApi.TransactionStart(configTseData.ClientId)
        End If

        ' Log time and transaction number come from the last start attempt and are read before its
        ' return code is checked.
        Dim startLogTime As UInt64 = result.logTime
        Dim tseTransactionNumber As UInt64 = result.transactionNumber

        If result.returnCode <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
            strErrorMessage = myTseApi.GetErrorMessage(result.returnCode)
            Throw New Exception(strErrorMessage)
        End If

        ' Transaktion beenden / signieren
        Dim res2 As TSE.CTseAPIBase.TransactionReturn = myTseApi.TransactionFinish(configTseData.ClientId, tseTransactionNumber, record.ProcessData, "Kassenbeleg-V1")

        ' The finish result supplies the signature counter, finish log time and signature used for
        ' the QR data below.
        If res2.returnCode <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
            strErrorMessage = myTseApi.GetErrorMessage(res2.returnCode)
            Throw New Exception(strErrorMessage)
        End If

        ' Stores the QR data on the record. The returned value pairs the finish result with the
        ' start log time, which the finish result does not carry.
        record.GetQRCode(configTseData.ClientId, record.ProcessDataString, tseTransactionNumber, res2.signatureCounter, startLogTime, res2.logTime, res2.Signature, GetPublicKey())
        Return New CTseAPIBase.TransactionEssentialData(res2, startLogTime)
    End Function

    ''' <summary>
    ''' Builds a new record from the receipt on each call. No device transaction runs; only
    ''' SignatureAlgorithm is read from the API.
    ''' </summary>
    Public Overrides Function GetQrCodeValue(bon As CReceiptIO) As String
        Dim sigAlg = myTseApi.SignatureAlgorithm
        Dim record As CTseBonGermany = CreateRecordHelper(bon, sigAlg, "", "")

        Return record.QRCodeValue
    End Function

    ''' <summary>
    ''' Like GetQrCodeValue, it returns text from a newly built record without touching the
    ''' transaction state.
    ''' </summary>
    Public Overrides Function GetTseBonIdentValues(bon As CReceiptIO) As String
        Dim sigAlg = myTseApi.SignatureAlgorithm
        Dim record As CTseBonGermany = CreateRecordHelper(bon, sigAlg, "", "")

        Return record.TseBonIdentValues
    End Function

    Public Overrides Function ImmediateStornoBon(transactionNumber As Integer) As Object
    End Function


    Public Overrides Function GetPublicKey() As String
        Return myTseApi.GetTseInfo().publicKey
    End Function

    Public Overrides Function GetSerialNumber() As String
        Return myTseApi.GetTseInfo().serialNumber
    End Function

    ''' <summary>
    ''' Returns "" while the signing interface is inactive.
    ''' </summary>
    Public Overrides Function GetCertificateId() As String
        Dim info As CTseAPIBase.TseInfo = myTseApi.GetTseInfo()
        Dim result As String = ""

        If info.isErsInterfaceActive Then
            result = myTseApi.GetCertificationId()
        End If

        Return result
    End Function

    ''' <summary>
    ''' Read from current device info on every call. CTseManager compares this date with
    ''' GlobalCache.Today().
    ''' </summary>
    Public Overrides Function GetCertificateExpirationDate() As Date
        Dim info As CTseAPIBase.TseInfo = myTseApi.GetTseInfo()

        Return info.certificateExpirationDate
    End Function

    ''' <summary>
    ''' Returns 10 when no API object can be created or IsAvailable is False; otherwise it returns
    ''' the result of the tar export to path.
    ''' </summary>
    Public Overrides Function ExportTseContent(path As String) As Integer
        Dim result As Integer = 0

        If IsNothing(myTseApi) Then
            InitTseModule()

            If IsNothing(myTseApi) Then
                Return 10
            End If
        End If

        If Me.IsAvailable = True Then
            result = myTseApi.ExportTseToTar(path)
            Return result
        Else
            Return 10
        End If


    End Function

End Class
