Namespace SalonpilotPluginInterface

    ''' <summary>
    ''' One article as a plug-in delivers or receives it; manufacturer, distributor and group go by name.
    ''' articletype: 1 sale, 2 cabinet, 3 transit item, 4 sample, 0 unchanged.
    ''' </summary>
    Public Class CArticleImportData
        ''' <summary>
        ''' Every text field starts as "" rather than Nothing, so a plug-in that reads a field
        ''' nobody set gets an empty string. Numeric fields start at 0; for articletype, 0 is the
        ''' "unchanged" value in the summary.
        ''' </summary>
        Public ean As String = ""
        Public orderNo As String = ""
        Public bnc As String = ""
        Public name As String = ""
        Public groupname As String = ""
        Public manufacturer As String = ""
        Public distributor As String = ""
        Public entity As String = ""
        Public articletype As Integer
        Public pricePurchase As Decimal
        Public price As Decimal
        Public vat As Decimal
        Public classification As String = ""
        Public photo As String = ""
    End Class

    Public Class CServiceData
        ''' <summary>
        ''' The id is ReadOnly and is set only by the constructor. A record keeps the id it was
        ''' created with, and the same holds for the position and expense classes below.
        ''' </summary>
        Public ReadOnly id As Integer
        Public ean As String
        Public bnc As String
        Public groupid As Integer
        Public name As String
        Public duration As Integer
        Public price As Decimal
        Public vat As Integer
        Public askForPrice As Boolean
        Public pricelist As Integer
        Public planserviceID As Integer
        Public targetGroup As Integer
        Public limitDate As Date
        Public limitYN As Boolean
        Public bonusCredits As Integer
        Public serviceType As Integer

        Public Sub New(ByVal id As Integer)
            Me.id = id
        End Sub
    End Class

    Public Class CIncomePositionData
        Public ReadOnly id As Integer
        Public incomeId As Integer
        Public positionNo As Integer
        Public description As String
        Public articleNo As String
        Public amount As Integer
        Public vat As Decimal
        Public stylist As String
        Public stylistId As Integer
        Public assistent As String
        Public assistentId As Integer
        Public account As String
        Public category As Integer
        Public price As Decimal
        Public sum As Decimal
        Public productKind As Integer
        Public productGroup As String

        Public Sub New(ByVal id As Integer)
            Me.id = id
        End Sub
    End Class

    Public Class CExpensePositionData
        Public ReadOnly id As Integer
        Public expenseId As Integer
        Public description As String
        Public value As Decimal
        Public vat As Decimal
        Public contraAccount As String

        Public Sub New(ByVal id As Integer)
            Me.id = id
        End Sub
    End Class

    Public Class CExpenseData
        Public ReadOnly id As Integer
        Public expenseNo As String
        Public expenseDate As Date
        Public bookingDate As Date
        Public description As String
        Public sum As Decimal
        Public cashAccountId As Integer
        Public storno As Boolean
        ''' <summary>
        ''' Only the reference is ReadOnly: the list itself can still change. Each instance starts
        ''' with an empty list of its own.
        ''' </summary>
        Public ReadOnly positions As New List(Of CExpensePositionData)

        Public Sub New(ByVal id As Integer)
            Me.id = id
        End Sub

        ''' <summary>
        ''' Appends in call order with no check for duplicates or Nothing, so adding the same
        ''' position twice lists it twice.
        ''' </summary>
        Public Sub Add(ByVal position As CExpensePositionData)
            positions.Add(position)
        End Sub
    End Class

    ''' <summary>
    ''' A news feed a plug-in offers; the program stores it once by its URL.
    ''' </summary>
    Public Class RSSItemTransient
        ''' <summary>
        ''' The brackets are needed because Select is a Visual Basic keyword.
        ''' </summary>
        Public [Select] As String = ""
        Public Title As String = ""
        Public Link As String = ""
        Public Description As String = ""
        ''' <summary>
        ''' The program finds an already stored feed by this URL, so two feeds with the same URL
        ''' count as one.
        ''' </summary>
        Public URL As String = ""
        Public ChangeDate As String = ""
        Public Source As Integer
        Public Name As String = ""
    End Class

    ''' <summary>
    ''' One colour of a colour formula, e.g. "7/1 30g".
    ''' </summary>
    Public Class CReceipeColor
        Public Tone As String
        Public Amount As Decimal

        Public Sub New(ByVal tone As String, ByVal amount As Decimal)
            Me.Tone = tone
            Me.Amount = amount
        End Sub

        Public Overrides Function ToString() As String
            ' The format "0.#" drops a zero fraction and keeps at most one decimal: tone "7/1"
            ' with amount 30 gives "7/1 30g", and amount 7.5 gives "7/1 7.5g". The decimal
            ' separator follows the current culture.
            Return String.Format("{0} {1:0.#}g", Tone, Amount)
        End Function
    End Class

    ''' <summary>
    ''' A colour formula from a manufacturer: its colours and the developer (oxidant) to mix them with.
    ''' </summary>
    Public Class CFormula
        ''' <summary>
        ''' Callers fill the formula through Colors.Add. ColorCount reads the count of this list, so
        ''' it always matches the list.
        ''' </summary>
        Public ReadOnly Colors As New List(Of CReceipeColor)
        Public Developer As String = ""

        Public ReadOnly Property ColorCount As Integer
            Get
                Return Colors.Count
            End Get
        End Property
    End Class

End Namespace
