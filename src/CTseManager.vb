' Holds one process-wide manager that owns a TSE wrapper built from the stored TSE profile. Around
' that wrapper it offers availability checks, drive discovery, receipt signature text and export.
' Create must run before the shared checks; until then, or after SetTSEInvalid, IsTseAvailable
' reports False and CheckTseAvailability reports NoTse. The checks call the wrapper's IsTseActive,
' which can run a self-test or set the time as a side effect. CheckTseAvailabilityAndNotifyUser
' can rescan drive letters, save a changed drive to the config, reinitialise the wrapper and call
' itself again. The region at the end holds stand-alone AES string helpers.
Imports calrodex.TSE

Public Class CTseManager

    Private myCompany As CCompanyData
    Private myWrapper As CTseWrapperBase
    Private configTseData As TseProfileValues
    ''' <summary>
    ''' Backing field for Manager. Because it is Shared, every caller sees the instance from the
    ''' latest Create until SetTSEInvalid clears it.
    ''' </summary>
    Private Shared tseManager As CTseManager

    Public Shared Property Manager As CTseManager
        Get
            Return tseManager
        End Get
        Private Set(value As CTseManager)
            tseManager = value
        End Set
    End Property

    ''' <summary>
    ''' After this call IsTseAvailable returns False, CheckTseAvailability yields NoTse and
    ''' ExportTse returns 10, until Create runs again.
    ''' </summary>
    Public Shared Sub SetTSEInvalid()
        tseManager = Nothing
    End Sub

    ''' <summary>
    ''' Creates the manager and TseWrapper for the given company
    ''' </summary>
    ''' <param name="company"></param>
    ''' <returns>The TseManager object</returns>
    Public Shared Function Create(company As CCompanyData) As CTseManager
        ' Each call builds a new manager with its own wrapper and replaces the shared instance.
        Manager = New CTseManager(company)
        Return Manager
    End Function

    ''' <summary>
    ''' NoTse when there is no manager or IsTseActive is not 0; CertificateError when the expiry
    ''' date is before GlobalCache.Today(); otherwise Online. An expiry equal to today still counts
    ''' as Online.
    ''' </summary>
    Public Shared Function CheckTseAvailability() As TseAvailability
        If Not IsTseAvailable() Then
            Return TseAvailability.NoTse
        End If


        Dim certDate = Manager.TseWrapper.GetCertificateExpirationDate()

        If certDate < GlobalCache.Today() Then
            Return TseAvailability.CertificateError
        Else
            Return TseAvailability.Online
        End If
    End Function

    ''' <summary>
    ''' The config is also kept on this manager, because CheckTseAvailabilityAndNotifyUser reads its
    ''' drive and manufacturer from configTseData.
    ''' </summary>
    Public Function ReinitTseWithNewConfig(config As TseProfileValues) As Boolean
        configTseData = config
        Return TseWrapper.ReinitTseWithNewConfig(configTseData)
    End Function

    ''' <summary>
    ''' Returns True only when the TSE is active and its certificate has not expired, and every
    ''' False path shows a message box first.
    ''' </summary>
    Public Function CheckTseAvailabilityAndNotifyUser() As Boolean

        Dim isTseActive = Manager.TseWrapper.IsTseActive()

        ' The rescan runs only for TSE_NOT_FOUND with a configured drive. TSE_NOT_FOUND with an
        ' empty TseDrive goes to the Else branch and gets the generic not-found message.
        If isTseActive = CTseAPIBase.TseErrorCode.TSE_NOT_FOUND And Not String.IsNullOrEmpty(configTseData.TseDrive) Then
            Dim newDrive As String = Manager.FindTse(configTseData.Manufacturer.ToUpper())
            ' Only a found drive that differs from the configured one is acted on. No match ("")
            ' or the same letter ends in the not-found message below.
            If Not String.IsNullOrEmpty(newDrive) And newDrive <> configTseData.TseDrive Then
                ' With a fixed drive setting, the new letter is only reported and never saved.
                If Not configTseData.TseDriveAuto Then
                    MsgBox(String.Format("Die TSE ist fest als Laufwerk '{0}:\' konfiguriert, wurde aber nun als Laufwerk '{1}:\' erkannt." + vbNewLine + vbNewLine +
                      "Bitte ändern Sie entweder das Laufwerk manuell in den 'Einstellungen' ab oder wählen Sie 'autom. einstellen', damit die TSE beim Start immer automatisch erkannt wird.", configTseData.TseDrive, newDrive), MsgBoxStyle.MsgBoxSetForeground)
                    Return False
                End If


                ' The drive is saved before the reinit, so the stored profile points at the
                ' detected drive even if the reinit fails.
                configTseData.TseDrive = newDrive
                configTseData.WriteToConfig()
                If Not ReinitTseWithNewConfig(configTseData) Then
                    MsgBox(String.Format("Die TSE konnte nicht im Laufwerk {0} gefunden werden.", configTseData.TseDrive), MsgBoxStyle.MsgBoxSetForeground)
                    Return False
                End If
                ' The recursion stops. If the TSE is still not found, FindTse now returns the
                ' drive already stored, so the test above fails and the not-found branch returns
                ' False. Example: configured E, found F; F is saved and reinitialised, and a
                ' second TSE_NOT_FOUND finds F again and stops.
                Return CheckTseAvailabilityAndNotifyUser()

            Else
                MsgBox(String.Format("Die TSE konnte nicht im Laufwerk {0} gefunden werden.", configTseData.TseDrive), MsgBoxStyle.MsgBoxSetForeground)
                Return False
            End If
        Else
            If isTseActive <> CTseAPIBase.TseErrorCode.TSE_ERROR_NOERROR Then
                ' Every other non-success code, including TSE_NOT_FOUND with no configured drive,
                ' gets the generic hardware message.
                If isTseActive = CTseAPIBase.TseErrorCode.TSE_ERROR_CLIENT_NOT_REGISTERED Then
                    MsgBox("Die TSE ist nicht auf Ihre Seriennummer initialisiert.", MsgBoxStyle.MsgBoxSetForeground)
                Else
                    MsgBox("Die notwendige technische Sicherheitseinrichtung (TSE) kann nicht gefunden werden." + vbNewLine + vbNewLine +
                                    "Bitte stellen Sie sicher, dass Ihre TSE Hardware am Computer angeschlossen und in den Einstellungen korrekt konfiguriert ist." + vbNewLine + vbNewLine +
                                    "Sie können OHNE TSE fortfahren - es wird aber in den Daten und auf den Kassenbons vermerkt", MsgBoxStyle.MsgBoxSetForeground, "TSE Fehler")
                End If
                Return False
            End If

            'check certificate
            Dim certDate = Manager.TseWrapper.GetCertificateExpirationDate()

            If certDate < GlobalCache.Today() Then
                MsgBox("Das Zertifikat Ihrer TSE ist abgelaufen. Es können keine Kassenbons mehr gespeichert werden. Bitte bestellen Sie ein neues TSE.", MsgBoxStyle.MsgBoxSetForeground)
                Return False
            ElseIf certDate < GlobalCache.Today().Add(New TimeSpan(30, 0, 0, 0)) Then
                MsgBox(String.Format("Das Zertifikat Ihrer TSE läuft am {0} ab. Bitte bestellen Sie rechtzeitig eine neue TSE.", certDate), MsgBoxStyle.MsgBoxSetForeground)
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only an IsTseActive result of exactly 0 counts. Before answering, that call may run a
    ''' self-test, set the TSE time or scan drives.
    ''' </summary>
    Public Shared Function IsTseAvailable() As Boolean
        If IsNothing(Manager) Then
            Return False
        Else
            Return Manager.TseWrapper.IsTseActive() = 0
        End If
    End Function


    ''' <summary>
    ''' Returns 10 when there is no manager or the TSE is not active; otherwise it returns the
    ''' wrapper's export result.
    ''' </summary>
    Public Shared Function ExportTse(filepath As String) As Integer
        If Not IsTseAvailable() Then
            Return 10
        End If

        Return Manager.TseWrapper.ExportTseContent(filepath)
    End Function


    Private Sub New()

    End Sub

    ''' <summary>
    ''' With a null company nothing is assigned, so TseWrapper returns Nothing for that instance.
    ''' Otherwise the profile is read once here, and the wrapper initialises the module at once when
    ''' the profile allows it.
    ''' </summary>
    Private Sub New(company As CCompanyData)
        If IsNothing(company) Then
            Return
        End If

        myCompany = company
        configTseData = TseProfileValues.GetFromConfig()
        myWrapper = New CTseWrapperGermany(configTseData)
    End Sub

    ''' <summary>
    ''' Scans letters D to Z (drValue 3 to 25 through Chr(65 + drValue)) and returns the bare letter
    ''' of the first ready drive whose volume label matches, ignoring case; returns "" when none
    ''' matches. Example: drValue 4 gives "E", which is checked as "E:\", and a match returns "E"
    ''' from info.Name(0).
    ''' </summary>
    Public Function FindTse(TseManufacturer As String) As String

        Dim actDrive As String = ""
        Dim foundDrive As String = ""

        Dim drValue As Integer = 3
        Do
            actDrive = Chr(65 + drValue)
            ' Continue Do still goes through the Loop While test, so this increment is what moves
            ' past letters that have no root directory.
            If Not IO.Directory.Exists(actDrive & ":\") Then drValue += 1 : Continue Do
            Dim info As New System.IO.DriveInfo(actDrive)
            ' IsReady is checked first, because reading VolumeLabel on a drive that is not ready
            ' throws an IOException.
            If info.IsReady Then

                If info.VolumeLabel.ToUpper = TseManufacturer.ToUpper Then
                    foundDrive = info.Name(0)
                    Return foundDrive
                End If
            End If
            drValue += 1
        Loop While drValue <= 25
        Return ""
    End Function

    Public Function GetErrorMessage(errorNo As CTseAPIBase.TseErrorCode)
        Return TseWrapper.GetErrorMessage(errorNo)
    End Function

    Public Function TestIfTseIsAccessable(manufacturer As String, driveLetter As String) As CTseAPIBase.TseErrorCode
        Return TseWrapper.TestTseModule(manufacturer, driveLetter)
    End Function

    Public ReadOnly Property TseWrapper As CTseWrapperBase
        Get
            Return myWrapper
        End Get
    End Property

    Public ReadOnly Property SizeOfCode As Integer
        Get
            Return CConfiguration.SysGetProfile("Invoice Template Size QR Code", "")
        End Get
    End Property

    ''' <summary>
    ''' Runs CheckTseAvailability, which queries the device, before anything else. Returns ""
    ''' whenever bon.CheckTseValues() is False.
    ''' </summary>
    Public Function GetQrCodeValue(bon As CReceiptIO) As String
        Dim result As TseAvailability = CheckTseAvailability()

        If result = TseAvailability.Online And bon.CheckTseValues() Or bon.CheckTseValues() Then
            Return myWrapper.GetQrCodeValue(bon)
        End If

        Return ""
    End Function

    ''' <summary>
    ''' A receipt with valid TSE values gets the wrapper's ident text even if the TSE is offline
    ''' now. An online TSE with SignatureCount 0 means the receipt was taken without a TSE.
    ''' Otherwise an expired certificate or a missing TSE gives its own error text, and an online
    ''' TSE with a nonzero count but failing values gives "".
    ''' </summary>
    Public Function GetTseBonIdentValues(bon As CReceiptIO) As String
        Dim result As TseAvailability = CheckTseAvailability()
        Dim strError = ""

        If bon.CheckTseValues() Then
            Return myWrapper.GetTseBonIdentValues(bon)
        ElseIf result = TseAvailability.Online And bon.SignatureCount = 0 Then
            Return "Fehler: Ohne TSE kassiert"
        Else
            If result = TseAvailability.CertificateError Then
                strError = "Fehler: TSE Zertifikat ist abgelaufen"
            ElseIf result <> TseAvailability.Online Then
                strError = "Fehler: Kein TSE vorhanden oder TSE defekt"
            End If
        End If

        Return strError
    End Function

    Public Function CreateNewInvoice(receipt As CReceiptIO)

    End Function


    Public Function RunSelfTest() As Integer
        Return myWrapper.RunSelfTest()
    End Function

    Public Sub UpdateTimeOnTse()
        myWrapper.UpdateTimeOnTse()
    End Sub

#Region "String Encryption / Decryption"

    ''' <summary>
    ''' Uses the AesManaged defaults (CBC, PKCS7 padding) and returns the raw ciphertext without the
    ''' IV. Empty arguments throw ArgumentNullException just like null ones. Key must be 16, 24 or
    ''' 32 bytes and IV 16 bytes, or the setters throw CryptographicException.
    ''' </summary>
    Public Shared Function EncryptStringToBytes_Aes(plainText As [String], Key As Byte(), IV As Byte()) As Byte()
        ' Check arguments. 
        If plainText Is Nothing OrElse plainText.Length <= 0 Then
            Throw New ArgumentNullException("plainText")
        End If
        If Key Is Nothing OrElse Key.Length <= 0 Then
            Throw New ArgumentNullException("Key")
        End If
        If IV Is Nothing OrElse IV.Length <= 0 Then
            Throw New ArgumentNullException("IV")
        End If
        Dim encrypted As Byte()
        ' Create an AesManaged object 
        ' with the specified key and IV. 
        Using aesAlg As New System.Security.Cryptography.AesManaged()
            aesAlg.Key = Key
            aesAlg.IV = IV

            ' Create an encryptor to perform the stream transform.
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV)

            ' Create the streams used for encryption. 
            Using msEncrypt As New System.IO.MemoryStream()
                Using csEncrypt As New System.Security.Cryptography.CryptoStream(msEncrypt, encryptor, System.Security.Cryptography.CryptoStreamMode.Write)

                    Using swEncrypt As New System.IO.StreamWriter(csEncrypt)

                        'Write all data to the stream.
                        swEncrypt.Write(plainText)
                    End Using
                    ' ToArray runs after the writer's End Using. Disposing the writer closes the
                    ' CryptoStream, which flushes the final padded block into msEncrypt;
                    ' MemoryStream.ToArray still works on the closed stream.
                    encrypted = msEncrypt.ToArray()
                End Using
            End Using
        End Using
        ' Return the encrypted bytes from the memory stream. 
        Return encrypted
    End Function


    ''' <summary>
    ''' Reverses EncryptStringToBytes_Aes with the same Key and IV, reading text back as UTF-8. A
    ''' wrong Key usually fails with a padding CryptographicException during ReadToEnd, while a
    ''' wrong IV garbles only the first 16-byte block.
    ''' </summary>
    Public Shared Function DecryptStringFromBytes_Aes(cipherText As Byte(), Key As Byte(), IV As Byte()) As [String]
        ' Check arguments. 
        If cipherText Is Nothing OrElse cipherText.Length <= 0 Then
            Throw New ArgumentNullException("cipherText")
        End If
        If Key Is Nothing OrElse Key.Length <= 0 Then
            Throw New ArgumentNullException("Key")
        End If
        If IV Is Nothing OrElse IV.Length <= 0 Then
            Throw New ArgumentNullException("IV")
        End If


        ' Declare the string used to hold 
        ' the decrypted text. 
        Dim plaintext As [String] = Nothing

        ' Create an AesManaged object 
        ' with the specified key and IV. 
        Using aesAlg As New System.Security.Cryptography.AesManaged()
            aesAlg.Key = Key
            aesAlg.IV = IV

            ' Create a decrytor to perform the stream transform.
            Dim decryptor As System.Security.Cryptography.ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)

            ' Create the streams used for decryption. 
            Using msDecrypt As New System.IO.MemoryStream(cipherText)
                Using csDecrypt As New System.Security.Cryptography.CryptoStream(msDecrypt, decryptor, System.Security.Cryptography.CryptoStreamMode.Read)

                    Using srDecrypt As New System.IO.StreamReader(csDecrypt)

                        ' Read the decrypted bytes from the decrypting stream
                        ' and place them in a string.
                        plaintext = srDecrypt.ReadToEnd()
                    End Using
                End Using
            End Using
        End Using
        Return plaintext
    End Function

    ''' <summary>
    ''' Runs the same AesManaged transform as EncryptStringToBytes_Aes, so its output decrypts with
    ''' either decrypt method given the same Key and IV.
    ''' </summary>
    Public Shared Function EncryptStringToBytes_ECDsa(plainText As [String], Key As Byte(), IV As Byte()) As Byte()
        ' Check arguments. 
        If plainText Is Nothing OrElse plainText.Length <= 0 Then
            Throw New ArgumentNullException("plainText")
        End If
        If Key Is Nothing OrElse Key.Length <= 0 Then
            Throw New ArgumentNullException("Key")
        End If
        If IV Is Nothing OrElse IV.Length <= 0 Then
            Throw New ArgumentNullException("IV")
        End If
        Dim encrypted As Byte()
        ' Create an AesManaged object 
        ' with the specified key and IV. 
        Using aesAlg As New System.Security.Cryptography.AesManaged()
            aesAlg.Key = Key
            aesAlg.IV = IV

            ' Create an encryptor to perform the stream transform.
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV)

            ' Create the streams used for encryption. 
            Using msEncrypt As New System.IO.MemoryStream()
                Using csEncrypt As New System.Security.Cryptography.CryptoStream(msEncrypt, encryptor, System.Security.Cryptography.CryptoStreamMode.Write)

                    Using swEncrypt As New System.IO.StreamWriter(csEncrypt)

                        'Write all data to the stream.
                        swEncrypt.Write(plainText)
                    End Using
                    encrypted = msEncrypt.ToArray()
                End Using
            End Using
        End Using
        ' Return the encrypted bytes from the memory stream. 
        Return encrypted
    End Function


    Public Shared Function DecryptStringFromBytes_ECDsa(cipherText As Byte(), Key As Byte(), IV As Byte()) As [String]
        ' Check arguments. 
        If cipherText Is Nothing OrElse cipherText.Length <= 0 Then
            Throw New ArgumentNullException("cipherText")
        End If
        If Key Is Nothing OrElse Key.Length <= 0 Then
            Throw New ArgumentNullException("Key")
        End If
        If IV Is Nothing OrElse IV.Length <= 0 Then
            Throw New ArgumentNullException("IV")
        End If


        ' Declare the string used to hold 
        ' the decrypted text. 
        Dim plaintext As [String] = Nothing

        ' Create an AesManaged object 
        ' with the specified key and IV. 
        Using aesAlg As New System.Security.Cryptography.AesManaged()
            aesAlg.Key = Key
            aesAlg.IV = IV

            ' Create a decrytor to perform the stream transform.
            Dim decryptor As System.Security.Cryptography.ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)

            ' Create the streams used for decryption. 
            Using msDecrypt As New System.IO.MemoryStream(cipherText)
                Using csDecrypt As New System.Security.Cryptography.CryptoStream(msDecrypt, decryptor, System.Security.Cryptography.CryptoStreamMode.Read)

                    Using srDecrypt As New System.IO.StreamReader(csDecrypt)

                        ' Read the decrypted bytes from the decrypting stream
                        ' and place them in a string.
                        plaintext = srDecrypt.ReadToEnd()
                    End Using
                End Using
            End Using
        End Using
        Return plaintext
    End Function


#End Region


End Class
