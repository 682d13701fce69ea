Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  Stark typisierte Ressourcenklasse für die Bilder und Texte des Programms (My\Resources.resx).
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von diesem Modul verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("calrodex.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property attach() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("attach", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property emoticon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("emoticon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eraser() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eraser", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fileopen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fileopen", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_html() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_html", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Die DTD der index.xml, die der GoBD- und der DSFinV-K-Export neben die Tabellen schreiben.
        '''</summary>
        Friend ReadOnly Property gdpdu_01_09_2004() As String
            Get
                Return ResourceManager.GetString("gdpdu_01_09_2004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property kblackbox() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kblackbox", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property money() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("money", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
