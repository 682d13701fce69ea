' Keeps the program's registry of OleDb databases as one shared instance and looks them up by
' internal name. Init registers each application database with its required version and optional
' password and checks and updates each one right away, so a failed update throws and stops the
' registrations that follow. InitConfig registers the configuration database separately, before
' the configuration caches are initialised, and updates it afterwards. Lookups by name give
' Nothing or an empty string for unknown names.
Imports System.Data.OleDb

Public NotInheritable Class CDatabaseManager
    ''' <summary>
    ''' Shared instance set by Create; it stays Nothing until Create is first called.
    ''' </summary>
    Public Shared [this] As CDatabaseManager
    Private Sources As List(Of CDatabase)

    Friend ReadOnly Property DbList() As List(Of CDatabase)
        Get
            Return Sources
        End Get
    End Property

    ''' <summary>
    ''' Reads the AppDomain's DataDirectory value, the same name used in the |DataDirectory|
    ''' placeholder of the connection strings below.
    ''' </summary>
    Public ReadOnly Property DataDirectory As String
        Get
            Return AppDomain.CurrentDomain.GetData("DataDirectory")
        End Get
    End Property

    ''' <summary>
    ''' Creates the instance on the first call and returns that same instance afterwards.
    ''' </summary>
    Public Shared Function Create() As CDatabaseManager
        If [this] Is Nothing Then
            [this] = New CDatabaseManager()
        End If

        Return [this]
    End Function

    ''' <summary>
    ''' Initialisiert und updatet ggf. die einzelnen Datenbanken
    ''' </summary>
    Public Sub Init(_credp_ As String, _sysGRp_ As String)
        ' Order matters: databases are registered and updated one by one, and an exception from
        ' any update leaves the later ones unregistered. The credit, customer, termin and protocol
        ' databases get the first password argument and the systemGR database gets the second. The
        ' rest open without a password.
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_system.accdb", "system", "sms_pro_system.accdb", "1.0.0.3")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_employee.accdb", "mitarbeiter", "sms_pro_employee.accdb", "1.0.0.3")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_artikel.accdb", "artikel", "sms_pro_artikel.accdb", "1.0.0.5")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_service.accdb", "service", "sms_pro_service.accdb", "1.0.0.5")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_credit.accdb", "rechnung", "sms_pro_credit.accdb", "2.0.0.1", _credp_)
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_customer.accdb", "kunde", "sms_pro_customer.accdb", "1.0.0.13", _credp_)
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_pab.accdb", "company", "sms_pro_pab.accdb", "1.0.0.2")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_templates.accdb", "templates", "sms_pro_templates.accdb", "1.0.0.2")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_termin.accdb", "termin", "sms_pro_termin.accdb", "1.0.0.7", _credp_)
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_systemGR.accdb", "user", "sms_pro_systemGR.accdb", "1.0.0.4", _sysGRp_)
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_bonus.accdb", "bonus", "sms_pro_bonus.accdb", "1.0.0.1")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_coupon.accdb", "coupon", "sms_pro_coupon.accdb", "1.0.0.2")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_rss.accdb", "rss", "sms_pro_rss.accdb", "1.0.0.0")
        RegisterDBaseAndUpdate("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_protocol.accdb", "protocol", "sms_pro_protocol.accdb", "1.0.0.0", _credp_)

    End Sub

    ''' <summary>
    ''' logfiles, etc.
    ''' These databases do not need an update function
    ''' </summary>
    Public Sub InitConfig()
        ' The config database joins the list before the configuration caches are initialised, but
        ' its version check runs only afterwards, through UpdateDB.
        Dim config As New CDatabase("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\sms_pro_config.accdb", "config", "sms_pro_config.accdb", "1.0.0.2")
        Add(config)
        CConfiguration.InitLulist()
        CConfiguration.InitConfigCache()

        UpdateDB(config)

    End Sub

    ''' <summary>
    ''' Reads the TSE settings of the profile and checks them against the licence. Without a TSE licence or
    ''' before the TSE is set up there is nothing to check (the cash register reports a missing TSE itself);
    ''' a TSE set up with incomplete settings stops the program.
    ''' </summary>
    Public Function retrieveAndValidateTSESettings() As Boolean
        ' Returns False only when the TSE settings were read successfully and the client ID or
        ' manufacturer is empty; every other path returns True.
        If Not DravaNia.SalonPilot.MyApplication.GetTseEnabled() Then Return True
        Dim tse As TseProfileValues = TseProfileValues.GetFromConfig()
        If Not tse.Successful Then Return True
        If String.IsNullOrEmpty(tse.ClientId) OrElse String.IsNullOrEmpty(tse.Manufacturer) Then
            MsgBox("Die Einstellungen der TSE sind unvollständig (Kassen-ID oder Hersteller fehlt). Bitte richten Sie die TSE neu ein.", MsgBoxStyle.Critical, "TSE")
            Return False
        End If
        Return True
    End Function

    Public Sub New()
        Sources = New List(Of CDatabase)()
    End Sub

    ''' <summary>
    ''' RegisterDBase already checks and updates the database, so the UpdateDB call here repeats the
    ''' check. After a successful update the stored version equals the required one, and the
    ''' repeated check returns at once.
    ''' </summary>
    Protected Function RegisterDBaseAndUpdate(_conn As String, _name As String, _filename As String, _requiredVersion As String, Optional _pwd_ As String = "") As CDatabase
        Dim db As CDatabase = RegisterDBase(_conn, _name, _filename, _requiredVersion, _pwd_)
        UpdateDB(db)
        Return db
    End Function

    Protected Sub UpdateDB(db As CDatabase)
        ' Bei der Initialisierung der Datenbank anpassen, falls Update notwendig ist
        If Not db.checkForDBUpdate() Then
            ' A failure is fatal: the exception names the file and the target version and is not
            ' caught in this class.
            Throw New Exception(String.Format("Datenbank {0} konnte nicht in Version {1} konvertiert werden. Bitte wenden Sie sich an den calrodex Support.", db.FileName, db.RequiredVersion))
        End If
    End Sub

    ''' <summary>
    ''' The database is added to the list before its version check, so it stays registered even when
    ''' the update fails and the exception is thrown.
    ''' </summary>
    Protected Function RegisterDBase(_conn As String, _name As String, _filename As String, _requiredVersion As String, Optional _pwd_ As String = "") As CDatabase
        Dim dbase As CDatabase = New CDatabase(_conn, _name, _filename, _requiredVersion, _pwd_)
        Add(dbase)

        Dim rv As CDatabase = dbase
        ' Bei der Initialisierung der Datenbank anpassen, falls Update notwendig ist
        If Not dbase.checkForDBUpdate() Then
            dbase = Nothing
            Throw New Exception(String.Format("Datenbank {0} konnte nicht in Version {1} konvertiert werden. Bitte wenden Sie sich an den calrodex Support.", _filename, _requiredVersion))
        End If
        Return rv
    End Function

    ''' <summary>
    ''' Returns Nothing when no database is registered under the name; otherwise returns a new
    ''' unopened connection that the caller must dispose.
    ''' </summary>
    Public Function GetConnection(_name As String, Optional pwd As String = "") As OleDbConnection
        Dim dbase As CDatabase = FindDBase(_name)
        Dim rv As OleDbConnection = Nothing

        If Not dbase Is Nothing Then
            rv = dbase.GetConnection()
        End If

        Return rv
    End Function

    ''' <summary>
    ''' Returns an empty string for an unknown name. A known name gives its connection string, with
    ''' the password included when one is set.
    ''' </summary>
    Public Function GetConnectionString(_name As String, Optional pwd As String = "") As String
        Dim dbase As CDatabase = FindDBase(_name)
        Dim rv As String = ""

        If Not dbase Is Nothing Then
            rv = dbase.ConnectionString
        End If

        Return rv
    End Function

    ''' <summary>
    ''' Returns the database's current version string, or an empty string when the name is unknown.
    ''' </summary>
    Public Function GetStr(_name As String) As String
        Dim dbase As CDatabase = FindDBase(_name)

        If Not dbase Is Nothing Then
            Return dbase.Str
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Linear search that returns the first database with a matching internal name, so if a name
    ''' were registered twice the earlier entry would win.
    ''' </summary>
    Protected Function FindDBase(_name As String) As CDatabase
        Dim rv As CDatabase = Nothing

        For i As Integer = 0 To Sources.Count - 1
            If Sources(i).InternalName = _name Then
                rv = Sources(i)
                Exit For
            End If
        Next

        Return rv
    End Function

    Protected Sub Add(member As CDatabase)
        Sources.Add(member)
    End Sub

    Public Sub CopyContentFromSystemToTable(targetDatabase As CDatabase)

    End Sub
End Class
