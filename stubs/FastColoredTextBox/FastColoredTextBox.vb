' Stand-in for the FastColoredTextBox code editor control, which no package registry here serves:
' a RichTextBox that colours the keywords, strings and comments of the chosen language.

Public Enum Language
    Custom
    VB
    CSharp
    PHP
    HTML
    SQL
End Enum

Public Class TextChangingEventArgs
    Inherits EventArgs
End Class

Public Class FastColoredTextBox
    Inherits RichTextBox

    Private _language As Language
    Private colouring As Boolean

    Public Event TextChanging As EventHandler(Of TextChangingEventArgs)

    Public Property AutoScrollMinSize As Size
    ''' <summary>
    ''' These colours are only stored here, unlike FastColoredTextBox, which paints its indent area,
    ''' line numbers and service lines with them.
    ''' </summary>
    Public Property IndentBackColor As Color
    Public Property LineNumberColor As Color
    Public Property ServiceLinesColor As Color

    Public Property Language As Language
        Get
            Return _language
        End Get
        Set(value As Language)
            _language = value
            Colour()
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        If colouring Then Exit Sub
        ' Raised after the text has changed, with empty arguments; FastColoredTextBox raises
        ' TextChanging before the change, carrying the text being inserted.
        RaiseEvent TextChanging(Me, New TextChangingEventArgs())
        MyBase.OnTextChanged(e)
        Colour()
    End Sub

    ' Each language: its keywords, then its strings, then its comments, each a pattern and a colour; later ones win.
    Private Function Rules() As KeyValuePair(Of String, Color)()
        Dim words As String = Nothing, comments As String = Nothing
        Dim strings As String = """[^""\n]*""|'[^'\n]*'"
        Select Case _language
            Case Language.VB
                words = "AddHandler|And|As|Boolean|ByVal|Case|Class|Dim|Each|Else|ElseIf|End|False|For|Function|If|Imports|In|Integer|Module|New|Next|Nothing|Not|Or|Private|Public|Return|Select|String|Sub|Then|True|Try|Catch|Using|While|With"
                strings = """[^""\n]*"""
                comments = "'.*$"
            Case Language.CSharp
                words = "bool|break|case|catch|class|else|false|for|foreach|if|in|int|namespace|new|null|private|public|return|static|string|switch|true|try|using|var|void|while"
                comments = "//.*$|/\*[\s\S]*?\*/"
            Case Language.PHP
                words = "array|as|class|echo|else|elseif|false|for|foreach|function|if|include|new|null|public|require|return|static|true|while"
                comments = "//.*$|#.*$|/\*[\s\S]*?\*/"
            Case Language.HTML
                words = "<[^>\n]*>"
                comments = "<!--[\s\S]*?-->"
            Case Language.SQL
                words = "AND|AS|BY|CREATE|DELETE|FROM|GROUP|INSERT|INTO|JOIN|NOT|NULL|OR|ORDER|SELECT|SET|TABLE|UPDATE|VALUES|WHERE"
                comments = "--.*$"
            Case Else
                Return {}
        End Select
        If _language <> Language.HTML Then words = "\b(" & words & ")\b"
        Return {New KeyValuePair(Of String, Color)(words, Color.Blue),
                New KeyValuePair(Of String, Color)(strings, Color.Brown),
                New KeyValuePair(Of String, Color)(comments, Color.Green)}
    End Function

    Private Sub Colour()
        If colouring Then Exit Sub
        colouring = True
        Dim start As Integer = SelectionStart, length As Integer = SelectionLength
        SelectAll()
        SelectionColor = ForeColor
        For Each rule In Rules()
            Dim options = RegexOptions.Multiline Or If(_language = Language.SQL Or _language = Language.VB, RegexOptions.IgnoreCase, RegexOptions.None)
            For Each m As Match In Regex.Matches(Text, rule.Key, options)
                [Select](m.Index, m.Length)
                SelectionColor = rule.Value
            Next
        Next
        [Select](start, length)
        colouring = False
    End Sub
End Class
