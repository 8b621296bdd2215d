' Stand-in for the SpiceLogic WinForms HTML editor (SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor):
' the HTML of the document edited as text in a plain editor, with the members that the program calls.
Imports System.Text.RegularExpressions

Namespace SpiceLogic.HtmlEditorControl.Domain.BOs
    Public Enum ScrollBarVisibility
        [Default] = 0
    End Enum
End Namespace

Namespace SpiceLogic.WinHTMLEditor.WinForm

    Public Class WinFormHtmlEditor
        Inherits UserControl

        Private ReadOnly _text As New TextBox
        Private _toolbarMenu As ContextMenuStrip

        Public Event ToolbarItemClicked As ToolStripItemClickedEventHandler

        Public Sub New()
            ' The three toolbars start with no items, where the SpiceLogic editor's toolbars carry
            ' its own formatting buttons; only items the program adds are there to click and raise
            ' ToolbarItemClicked.
            Toolbar1 = New ToolStrip With {.Dock = DockStyle.Top}
            Toolbar2 = New ToolStrip With {.Dock = DockStyle.Top}
            ToolbarFooter = New ToolStrip With {.Dock = DockStyle.Bottom}
            _text.Multiline = True
            _text.ScrollBars = ScrollBars.Both
            _text.WordWrap = False
            _text.AcceptsReturn = True
            _text.AcceptsTab = True
            _text.Dock = DockStyle.Fill
            Controls.Add(_text)
            Controls.Add(ToolbarFooter)
            Controls.Add(Toolbar2)
            Controls.Add(Toolbar1)
            For Each t As ToolStrip In {Toolbar1, Toolbar2, ToolbarFooter}
                AddHandler t.ItemClicked, Sub(s, e) RaiseEvent ToolbarItemClicked(s, e)
            Next
            Content = New HtmlContent(Me)
        End Sub

        Public ReadOnly Property Toolbar1 As ToolStrip
        Public ReadOnly Property Toolbar2 As ToolStrip
        Public ReadOnly Property ToolbarFooter As ToolStrip
        Public ReadOnly Property Content As HtmlContent
        Public ReadOnly Property Options As New EditorOptions
        Public ReadOnly Property SpellCheckOptions As New SpellCheckSettings

        ''' <summary>
        ''' These settings are only stored: nothing in this stub reads them, so they change neither
        ''' the text shown nor DocumentHtml, where the SpiceLogic editor applies them to the
        ''' document it edits.
        ''' </summary>
        Public Property BackgroundImagePath As String = ""
        Public Property BaseUrl As String = ""
        Public Property BodyColor As Color = Color.White
        Public Property BodyStyle As String = ""
        Public Property Charset As String = "utf-8"
        Public Property DefaultForeColor As Color = Color.Black
        Public Property DocumentCSSFilePath As String = ""
        Public Property DocumentTitle As String = ""
        Public Property EditorMode As Integer
        Public Property ScrollBarSetting As SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility
        Public Property z__ignore As Boolean

        Public Property EditorContextMenuStrip As ContextMenuStrip
            Get
                Return _text.ContextMenuStrip
            End Get
            Set(ByVal value As ContextMenuStrip)
                _text.ContextMenuStrip = value
            End Set
        End Property

        Public Property ToolbarContextMenuStrip As ContextMenuStrip
            Get
                Return _toolbarMenu
            End Get
            Set(ByVal value As ContextMenuStrip)
                _toolbarMenu = value
                Toolbar1.ContextMenuStrip = value
                Toolbar2.ContextMenuStrip = value
            End Set
        End Property

        ''' <summary>The whole HTML document.</summary>
        Public Property DocumentHtml As String
            Get
                Return _text.Text
            End Get
            Set(ByVal value As String)
                _text.Text = If(value, "")
                _text.Select(0, 0)
            End Set
        End Property

        ''' <summary>The HTML inside the body element (the whole text when it has none).</summary>
        Public Property BodyHtml As String
            Get
                Dim m As Match = BodyPattern.Match(DocumentHtml)
                Return If(m.Success, m.Groups(2).Value, DocumentHtml)
            End Get
            Set(ByVal value As String)
                Dim m As Match = BodyPattern.Match(DocumentHtml)
                If m.Success Then
                    DocumentHtml = DocumentHtml.Substring(0, m.Groups(2).Index) & value & DocumentHtml.Substring(m.Groups(2).Index + m.Groups(2).Length)
                Else
                    DocumentHtml = value
                End If
            End Set
        End Property

        Friend Shared ReadOnly BodyPattern As New Regex("(<body[^>]*>)(.*)</body>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        Friend ReadOnly Property Editor As TextBox
            Get
                Return _text
            End Get
        End Property
    End Class

    Public Class HtmlContent
        Private ReadOnly _owner As WinFormHtmlEditor

        Friend Sub New(ByVal owner As WinFormHtmlEditor)
            _owner = owner
        End Sub

        ''' <summary>Puts the text at the caret, in place of any selection.</summary>
        Public Sub InsertText(ByVal text As String)
            _owner.Editor.SelectedText = text
        End Sub

        ''' <summary>The src of every img element, in document order.</summary>
        Public Function GetAllImageSrcs() As List(Of String)
            Dim l As New List(Of String)
            For Each m As Match In Regex.Matches(_owner.DocumentHtml, "<img\b[^>]*?\bsrc\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+))", RegexOptions.IgnoreCase)
                l.Add(System.Net.WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value))
            Next
            Return l
        End Function

        ''' <summary>The body as plain text: tags dropped, line breaks kept, entities decoded.</summary>
        Public Function GetBodyText() As String
            Dim s As String = _owner.BodyHtml
            s = Regex.Replace(s, "<(script|style)\b.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\s+", " ")
            s = Regex.Replace(s, "<br\s*/?>|</(p|div|tr|li|h[1-6])\s*>", vbCrLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]*>", "")
            s = System.Net.WebUtility.HtmlDecode(s)
            s = Regex.Replace(s, " *\r\n *", vbCrLf)
            Return s.Trim()
        End Function
    End Class

    Public Class EditorOptions
        Public Property ConvertFileUrlsToLocalPaths As Boolean
        Public Property FooterTagNavigatorFont As Font
        Public Property FooterTagNavigatorTextColor As Color
        Public Property YouTubeVideoIFrameDefaultCSS As String = ""
        Public ReadOnly Property FTPSettingsForRemoteResources As New FtpSettings
    End Class

    Public Class FtpSettings
        Public Property Host As String
        Public Property Password As String
        Public Property RemoteFolderPath As String
        Public Property UrlOfTheRemoteFolderPath As String
        Public Property UserName As String
    End Class

    Public Class SpellCheckSettings
        Public Property WaitAlertMessage As String = ""
        Public ReadOnly Property DictionaryFile As New DictionaryFileSettings
    End Class

    Public Class DictionaryFileSettings
        Public Property DictionaryFilePath As String
    End Class

End Namespace
