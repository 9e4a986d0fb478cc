''' <summary>
''' Splits a list of phrases typed by the user. Phrases are separated by semicolons or commas and
''' trimmed; empty ones are skipped. A phrase in double quotes stays whole, quotes included, even
''' when it holds a separator: "a, b"; c gives "a, b" (with its quotes) and c.
''' </summary>
Public Class CKeywords

    Private m_keywordList As String = ""
    Private m_phrases As New List(Of String)


    ' The text to split. Setting it splits it at once.
    Public Property KeywordList() As String
        Get
            Return m_keywordList
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then value = ""
            m_keywordList = value
            SplitPhrases()
        End Set
    End Property


    Public ReadOnly Property PhraseCount() As Integer
        Get
            Return m_phrases.Count
        End Get
    End Property


    ' Phrases are counted from 0. An index outside the list gives "" rather than an error.
    Public ReadOnly Property PhraseItem(ByVal index As Integer) As String
        Get
            If index < 0 OrElse index >= m_phrases.Count Then Return ""
            Return m_phrases(index)
        End Get
    End Property


    ' ***********************************************************************************
    ' Subroutine: SplitPhrases
    ' Purpose:    Break m_keywordList into m_phrases.
    ' ***********************************************************************************
    Private Sub SplitPhrases()

        Dim t_phrase As New System.Text.StringBuilder
        Dim t_inQuotes As Boolean = False
        Dim t_char As Char

        m_phrases.Clear()

        For Each t_char In m_keywordList
            If t_char = """"c Then
                t_inQuotes = Not t_inQuotes
                t_phrase.Append(t_char)
            ElseIf (t_char = ";"c OrElse t_char = ","c) AndAlso Not t_inQuotes Then
                AddPhrase(t_phrase.ToString())
                t_phrase.Clear()
            Else
                t_phrase.Append(t_char)
            End If
        Next

        AddPhrase(t_phrase.ToString())

    End Sub


    Private Sub AddPhrase(ByVal phrase As String)

        phrase = phrase.Trim()
        If phrase <> "" Then m_phrases.Add(phrase)

    End Sub

End Class
