''' <summary>
''' Checks how CLookup.GetLookupDescriptionFromLookupList maps an id to text: a listed id gives its
''' description, an unlisted id gives "Wert gelöscht", and id 0 gives "-".
''' </summary>
<TestFixture>
Public Class LookupTests
    <Test>
    Public Sub LookupDescriptionKnownDeletedAndEmpty()
        Dim list As New List(Of CLookup) From {New CLookup(1, "weiblich"), New CLookup(2, "männlich")}
        Assert.AreEqual("männlich", CLookup.GetLookupDescriptionFromLookupList(2, list))
        Assert.AreEqual("Wert gelöscht", CLookup.GetLookupDescriptionFromLookupList(7, list))
        Assert.AreEqual("-", CLookup.GetLookupDescriptionFromLookupList(0, list))
        ' With no list, "-" comes back even for id 1, which the list above would resolve.
        Assert.AreEqual("-", CLookup.GetLookupDescriptionFromLookupList(1, Nothing))
    End Sub
End Class
