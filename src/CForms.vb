' Builds display text for cosmetic treatment records. One class turns a list of partial treatments
' into a multi-line summary, resolving region, type and technique ids to descriptions through
' lookup lists loaded once in its constructor; the other formats a single treatment's date, remark
' and price.
Option Explicit On


Public Class CFormCosmeticPartlyTreatValue
    Dim partlyTreatments As List(Of CDbSessionObject)
    Dim regions As List(Of CLookup)
    Dim techniques As List(Of CLookup)
    Dim types As List(Of CLookup)
    Public Sub New(partlyTreatments As List(Of CDbSessionObject))
        Me.partlyTreatments = partlyTreatments
        InitLookups()
    End Sub
    Private Sub InitLookups()
        Dim db As CDbSession

        ' The three lookup lists are reloaded from the "kunde" session each time an instance is
        ' constructed.
        db = New CDbSession("kunde")
        regions = db.GetLookupList("kosmetik_beh_region_lu", "id", "bezeichnung", "")
        techniques = db.GetLookupList("kosmetiktechnik_lu", "id", "bezeichnung", "")
        types = db.GetLookupList("kosmetiktyp_lu", "id", "bezeichnung", "")
    End Sub
    Public Overrides Function ToString() As String
        Dim txt As String = "Teilbehandlungen: " & vbCrLf & vbCrLf
        Dim regionText, typeText, techniqueText As String
        If partlyTreatments IsNot Nothing Then
            ' For Each converts each element to CCosmeticPartlyTreatmentData, so an element of
            ' another type throws an invalid cast at runtime.
            For Each t As CCosmeticPartlyTreatmentData In partlyTreatments
                ' The "-" placeholders stay only when the matching lookup list is Nothing.
                techniqueText = "-"
                regionText = "-"
                typeText = "-"
                With t
                    If regions IsNot Nothing Then regionText = CLookup.GetLookupDescriptionFromLookupList(.regionId, regions)
                    If types IsNot Nothing Then typeText = CLookup.GetLookupDescriptionFromLookupList(.typId, types)
                    If techniques IsNot Nothing Then techniqueText = CLookup.GetLookupDescriptionFromLookupList(.techniqueId, techniques)
                    ' The line break is passed as argument {5}, so each treatment ends its own
                    ' line.
                    txt += String.Format("(Region) {0}  (Was) {1}  (Typ) {2}  (Technik) {3}  (Produkt) {4} {5}", regionText,
                                         .description, typeText, techniqueText, .product, vbCrLf)
                End With
            Next
        End If
        Return (txt)
    End Function


End Class


Public Class CFormCosmeticValue
    Dim treatment As CCosmeticTreatmentData

    Public Sub New(treatment As CCosmeticTreatmentData)
        Me.treatment = treatment
    End Sub

    Public Overrides Function ToString() As String
        Dim txt As String = ""
        If treatment IsNot Nothing Then
            With treatment
                ' Argument {0} is the line break; the d and C formats follow the current culture.
                txt = String.Format("Datum: {1:d}{0}Bemerkung: {2}{0}Preis: {3:C}{0}", vbCrLf, .treatmentDate, .remark, .price)
            End With
        End If
        Return txt
    End Function
End Class
