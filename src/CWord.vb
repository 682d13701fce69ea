' Provides one document session in Word by passing calls to an Automation.WordAutomation helper.
' The instance holds one application object and at most one document object at a time. The calls
' need this order: OpenWord first, then OpenDocument, CreateDocument or CreateTemplate to set
' docFile, then editing, saving or printing. After that come CloseDocument and CloseWord. Opening
' a new document replaces the reference to the previous one without closing it.
Option Strict On
Option Explicit On

Imports System.IO

Public Class CWord


    ''' <summary>
    ''' wordApp and docFile are late-bound Objects returned by the helper; Nothing means not open.
    ''' </summary>
    Dim wordApp As Object
    Dim wordType As Type
    Dim docFile As Object
    Dim _dotFileName As String

    ''' <summary>
    ''' Gets or sets the file name of the document template.
    ''' </summary>
    Friend Property DotFileName() As String
        Get
            Return _dotFileName
        End Get
        Set(ByVal Value As String)
            _dotFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' The helper performs every actual Word operation, and this class only tracks the two objects
    ''' it returns.
    ''' </summary>
    Dim word As New Automation.WordAutomation

    Public Sub New()

    End Sub

    Public Function OpenWord(ByVal visibility As Boolean) As Boolean

        wordApp = word.CreateWordApplication(visibility)

        ' Under Option Strict, IIf returns Object, so CBool converts it. The result is True when
        ' an application object came back.
        Return CBool(IIf(wordApp Is Nothing, False, True))

    End Function

    ''' <summary>
    ''' Returns False when no application was opened. wordApp is reset afterwards, so a second
    ''' call returns False.
    ''' </summary>
    Public Function CloseWord() As Boolean

        If wordApp IsNot Nothing Then
            Dim closed As Boolean = word.CloseWordApp(wordApp)
            wordApp = Nothing
            Return closed
        Else
        End If

    End Function

    ''' <summary>
    ''' Needs wordApp from OpenWord. True means the helper returned a document object.
    ''' </summary>
    Public Function OpenDocument(ByVal documentName As String) As Boolean

        docFile = word.CreateWordDoc(documentName, wordApp, False, True)

        Return CBool(IIf(docFile Is Nothing, False, True))

    End Function

    Public Function CreateDocument(ByVal templateFile As String) As Boolean
        docFile = word.NewWordDoc(templateFile, wordApp)

        Return CBool(IIf(docFile Is Nothing, False, True))
    End Function

    Public Function CreateTemplate() As Boolean

        docFile = word.NewWordTemplate(wordApp)

        Return CBool(IIf(docFile Is Nothing, False, True))

    End Function


    ''' <summary>
    ''' Like CloseWord, docFile is cleared, so a second call returns False.
    ''' </summary>
    Public Function CloseDocument() As Boolean

        If docFile IsNot Nothing Then
            Dim closed As Boolean = word.CloseWordDoc(docFile, False)
            docFile = Nothing
            Return closed
        Else
        End If

    End Function

    Public Function FindReplace(ByVal findText As String, ByVal replaceText As String) As Boolean
        Dim ret As Boolean = False

        ' An empty findText returns False without calling the helper. And evaluates all three
        ' tests, none of which has side effects.
        If docFile IsNot Nothing And wordApp IsNot Nothing And findText <> String.Empty Then
            ret = word.FindReplace(docFile, wordApp, findText, replaceText)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Print, Save and Find pass docFile and wordApp on without checking them, unlike FindReplace.
    ''' </summary>
    Public Function Print() As Boolean
        Return word.Print(docFile, wordApp, True)
    End Function

    Public Function Save(ByVal fileName As String) As Boolean
        Return word.SaveWordDocAs(docFile, wordApp, fileName)
    End Function

    Public Function Find(ByVal key As String) As Object
        Return word.Find(Nothing, docFile, wordApp, key)
    End Function

    ''' <summary>
    ''' Text goes to the application's current selection, which is not necessarily in docFile.
    ''' </summary>
    Public Sub TypeText(ByVal theText As String)
        Dim sel As Object = word.GetSelection(wordApp)
        word.TypeText(sel, theText)
    End Sub

End Class
