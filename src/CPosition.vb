' Represents one position of a bill: a line with product name, price, VAT, amount, staff and
' product group, plus OleDb connections and an SQL string held through properties. A position gets
' its product data through the FillPosWithArticle overloads. The string overload looks the number
' up as an article first and tries a service only if no article matches, while the other two copy
' from a record that is already loaded. initialize puts the line back into an empty state, and
' AddParam helps derived classes build OleDb commands.
Imports System.Data.OleDb

Public Class CPosition
    ' ------------------------------------------------------------------------
    ' Members
    ' ------------------------------------------------------------------------
    Public id As String
    Public posNr As Integer ' the possition ID in the current bill that we use for sorting 
    Public name As String
    Public price As Decimal
    Public vat As Integer
    Public mitarbeiter As Integer ' internal
    Public mitarbeiterName As String
    Public assistent As Integer    ' internal
    Public empty As Boolean
    Public kategorie As Byte
    ''' <summary>
    ''' Set to article or service by whichever Fill method succeeds; initialize does not reset it.
    ''' </summary>
    Public productkind As EProductKind
    Public productgroup As Integer
    Public productgroupname As String
    Public amount As Decimal
    Public articleno As String
    Public manualPrice As Boolean
    Public size As String
    ' ------------------------------------------------------------------------
    Private _conn As OleDb.OleDbConnection
    Private _conArt As OleDb.OleDbConnection
    Private _conServ As OleDb.OleDbConnection
    Private _mySql As String
    Protected _trans As OleDb.OleDbTransaction
    ' ------------------------------------------------------------------------
    ' Constructor
    ' ------------------------------------------------------------------------
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Plain accessor for the article connection; nothing shown in this class opens or closes it.
    ''' </summary>
    Public Property connectionArticle As OleDbConnection
        Get
            Return (_conArt)
        End Get
        Set(value As OleDbConnection)
            _conArt = value
        End Set
    End Property

    Public Property connectionSystem As OleDbConnection
        Get
            Return (_conServ)
        End Get
        Set(value As OleDbConnection)
            _conServ = value
        End Set
    End Property

    Public Property mySQL As String
        Get
            Return (_mySql)
        End Get
        Set(value As String)
            _mySql = value
        End Set
    End Property
    ' ------------------------------------------------------------------------
    ' intialize data structures
    ' ------------------------------------------------------------------------
    Friend Sub initialize()
        ' Resets identifiers, price, amounts and staff, but productkind, productgroup,
        ' productgroupname and mitarbeiterName keep their previous values until a Fill method
        ' overwrites them. empty is set True here, and no Fill method changes it.
        id = ""
        posNr = 0
        name = ""
        price = 0
        manualPrice = False
        vat = 0
        mitarbeiter = 0
        assistent = 0
        empty = True
        kategorie = 0
        articleno = ""
        amount = 0
        size = ""
    End Sub

    ' ------------------------------------------------------------------------
    ' Methods for adding/inserting a new position data set to the database
    ' ------------------------------------------------------------------------
    ' Methode zur Belgung einer neuen Speisekartenposition

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Sub FillPosWithArticle(ByVal artNo As String)
        ' Article lookup wins, so a number known both as an article EAN and as a service EAN is
        ' filled as an article.
        Dim art As New CArticleData

        ' artikel über die EAN suchen
        art.retrieveByEAN(artNo)
        ' A positive id counts as found; otherwise the service lookup is tried.
        If (art.id > 0) Then
            ' alle Artikeldaten in die Pos. kopieren.
            With art
                name = .name
                price = .price
                vat = .vat
                productkind = EProductKind.article
                productgroup = .groupid
                productgroupname = .groupname
                articleno = .ean
                ' Only articles carry a size, copied from their entity.
                size = .entity
            End With
        Else
            Dim serv As New CServiceData
            ' service über die EAN suchen
            serv.retrieveByEAN(artNo)
            ' If neither lookup finds the number, the position is left as it was and no error is
            ' reported.
            If (serv.id > 0) Then
                ' alle werte übertragen
                With serv
                    name = .name
                    price = .price
                    vat = .vat
                    productkind = EProductKind.service
                    productgroup = .groupid
                    productgroupname = .groupname
                    ' size is not set for services, so a value from earlier use of this object
                    ' remains.
                    articleno = .ean
                End With
            End If
        End If
    End Sub

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Friend Sub FillPosWithArticle(ByRef article As CArticleData)
        ' Nothing, or an article whose id is 0 or less, leaves the position unchanged.
        If Not IsNothing(article) Then
            If (Not article Is Nothing) AndAlso (article.id > 0) Then
                ' alle Artikeldaten in die Pos. kopieren.
                With article
                    name = .name
                    price = .price
                    vat = .vat
                    productkind = EProductKind.article
                    productgroup = .groupid
                    productgroupname = .groupname
                    articleno = .ean
                    size = .entity
                End With
            End If
        End If
    End Sub

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Friend Sub FillPosWithArticle(ByRef service As CServiceData)
        ' Nothing, or a service whose id is 0 or less, leaves the position unchanged, and size is
        ' not touched here either.
        If ((Not service Is Nothing) AndAlso (service.id > 0)) Then
            ' alle werte übertragen
            With service
                name = .name
                price = .price
                vat = .vat
                productkind = EProductKind.service
                productgroup = .groupid
                productgroupname = .groupname
                articleno = .ean
            End With
        End If
    End Sub

    ' ------------------------------------------------------------------------
    ' Helper function that adds the parameters to the correspondent 
    ' ------------------------------------------------------------------------
    Protected Sub AddParam(ByVal cmd As OleDbCommand, ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current)
        ' Builds the parameter from name and value, then sets its DbType and SourceVersion
        ' explicitly. The OleDb provider binds text command parameters by position, so callers
        ' must add them in the order their placeholders appear in the SQL.
        Dim param As OleDbParameter = New OleDbParameter(name, content)
        param.DbType = mytype
        param.SourceVersion = version
        cmd.Parameters.Add(param)
    End Sub
    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
End Class
