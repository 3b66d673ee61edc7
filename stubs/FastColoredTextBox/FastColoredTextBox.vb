' Stand-in for the FastColoredTextBox code editor control (which no registry here serves): a
' multi-line Windows Forms text box whose Text is what the user sees and edits. The colouring,
' bracket and indent settings are plain properties that keep their values.
Namespace FastColoredTextBoxNS
    Public Enum Language
        Custom
        CSharp
        VB
        HTML
        XML
        SQL
        PHP
        JS
        Lua
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox
        Implements ComponentModel.ISupportInitialize
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Both
            WordWrap = False
            AcceptsTab = True
            AcceptsReturn = True
            MaxLength = 0
            Font = New Font(FontFamily.GenericMonospace, 9.75!)
        End Sub
        Public Property AutoCompleteBrackets As Boolean
        Public Property AutoCompleteBracketsList As Char()
        Public Property AutoIndentCharsPatterns As String
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property CommentPrefix As String
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property Language As Language
        Public Property LeftBracket As Char
        Public Property RightBracket As Char
        Public Property LineNumberColor As Color
        Public Property Paddings As Padding
        Public Property SelectionColor As Color
        Public Property Zoom As Integer = 100
        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
