' A vocabulary quiz that reads comma-separated word pairs from a text file in the vocabs folder
' beside the executable, shuffles them and asks for one side of each pair. The words list,
' currentWordIndex and showEnglish are shared by every handler. The file is read on the first
' choice of a quiz direction and again whenever a vocabulary is picked from the list box. Checking
' an answer advances the index and Next displays the word at that index, reshuffling after the
' last one.
Imports System.IO
Public Class Form1

    ' =====================================
    ' ================Fields================
    ' This Section contains all the fields used in the project
    ' =====================================
    Private words As New List(Of KeyValuePair(Of String, String))()
    ''' <summary>
    ''' Position in words of the pair being asked; btnCheck_Click is the only place it moves
    ''' forward.
    ''' </summary>
    Private currentWordIndex As Integer = 0
    ''' <summary>
    ''' True prompts with the Key (first column) and expects the Value; False does the reverse.
    ''' </summary>
    Private showEnglish As Boolean = True
    Private rnd As New Random()
    Private isStart As Boolean = False
    ''' <summary>
    ''' File name inside the vocabs folder; btnVocab_Click reads its "first-second.txt" shape to
    ''' label the radio buttons.
    ''' </summary>
    Private vocab As String = "english-italian.txt"

    ' =====================================
    ' ================METHODS==============
    ' This section contains all methods used in the project 
    ' =====================================

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ShuffleWords()
        ShowNextWord()
    End Sub

    Private Sub LoadVocabulary()
        Dim filePath As String = System.IO.Path.Combine(Application.StartupPath, "vocabs\" & vocab)

        ' Check if the file exists
        If Not System.IO.File.Exists(filePath) Then
            ' End follows, so a missing file ends the whole application rather than just this
            ' load.
            MessageBox.Show(vocab & " not found!")
            End
        End If

        Dim lines As String() = System.IO.File.ReadAllLines(filePath)

        words.Clear()
        For Each line As String In lines
            Dim parts As String() = line.Split(","c)

            ' A line with no comma or with several commas is skipped, so "house , casa" gives
            ' ("house", "casa") but "a,b,c" is dropped.
            If parts.Length = 2 Then
                words.Add(New KeyValuePair(Of String, String)(parts(0).Trim(), parts(1).Trim()))
            End If
        Next
        ListBox1.Items.Clear()
        ' Dir with a pattern returns the first match, and each later Dir() with no argument
        ' returns the next one, ending with an empty string.
        Dim fileFound As String = Dir(Application.StartupPath & "\vocabs\*.txt")
        While fileFound <> ""
            ListBox1.Items.Add(fileFound)
            fileFound = Dir()
        End While
    End Sub
    Private Sub ShuffleWords()
        ' Each pair is sorted by a fresh random key, and the result is a new list.
        words = words.OrderBy(Function(x) rnd.Next()).ToList()
    End Sub

    Private Sub ShowNextWord()
        ' Wraps around after the last word: the index resets and the list is reshuffled. An empty
        ' list has no word to ask, so the prompt is cleared.
        If words.Count > 0 AndAlso currentWordIndex >= words.Count Then
            MessageBox.Show("You have completed all the words!", "Finished")
            currentWordIndex = 0
            ShuffleWords()
        End If

        ' An empty list gives a default pair whose Key and Value are Nothing, so the prompt comes
        ' out blank.
        Dim currentWord As KeyValuePair(Of String, String) = If(words.Count > 0, words(currentWordIndex), Nothing)
        lblPrompt.Text = If(showEnglish, currentWord.Key, currentWord.Value)
        lblCorrect.Text = ""
        txtAnswer.Text = ""
        btnCheck.Enabled = True
    End Sub

    Private Sub btnCheck_Click(sender As Object, e As EventArgs) Handles btnCheck.Click
        Dim userAnswer As String = txtAnswer.Text.Trim().ToLower()

        If userAnswer = "" OrElse words.Count = 0 Then
            Exit Sub
        End If

        ' Check stays disabled until a new word is shown, so each word is scored once. The index
        ' only advances here, so pressing Next without checking shows the same word again.
        btnCheck.Enabled = False
        Dim currentWord As KeyValuePair(Of String, String) = words(currentWordIndex)
        ' Both sides are lower-cased, so "Casa" matches "casa"; the stored word was already
        ' trimmed at load time.
        Dim correctAnswer As String = If(showEnglish, currentWord.Value, currentWord.Key).ToLower()

        If userAnswer = correctAnswer Then
            lblCorrect.Text = "Correct!"
        Else
            lblCorrect.Text = "Incorrect. The correct answer is: " & correctAnswer
        End If

        ' This can reach words.Count, and ShowNextWord then wraps to 0.
        currentWordIndex += 1
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ShowNextWord()
    End Sub

    Private Sub rbEnglish_CheckedChanged(sender As Object, e As EventArgs) Handles rbEnglish.CheckedChanged
        If rbEnglish.Checked Then
            ' The file is read only on the first direction choice; later switches just restart and
            ' reshuffle the same words.
            If isStart = False Then
                LoadVocabulary()
                isStart = True
            End If

            showEnglish = True
            ResetSession()
        End If
    End Sub

    Private Sub rbItalian_CheckedChanged(sender As Object, e As EventArgs) Handles rbItalian.CheckedChanged
        If rbItalian.Checked Then
            If isStart = False Then
                LoadVocabulary()
                isStart = True
            End If
            showEnglish = False
            ResetSession()
        End If
    End Sub

    Private Sub ResetSession()
        currentWordIndex = 0
        ShuffleWords()
        ShowNextWord()
    End Sub

    Private Sub btnVocab_Click(sender As Object, e As EventArgs) Handles btnVocab.Click
        Dim selectedVocab As String = ListBox1.SelectedItem

        If selectedVocab = Nothing Then
            Exit Sub
        End If

        ' InStr is 1-based and gives 0 when there is no hyphen, in which case vocab and the labels
        ' stay unchanged.
        Dim pos As Integer = InStr(selectedVocab, "-")

        If pos > 0 Then
            vocab = selectedVocab

            Dim firstWord As String = Mid(selectedVocab, 1, pos - 1)
            ' For "english-italian.txt" (length 19, pos 8), the second word starts at 9 with
            ' length 19-8-4=7, which is "italian"; the 4 drops ".txt".
            Dim secondWord As String = Mid(selectedVocab, pos + 1, selectedVocab.Length() - pos - 4)

            ' The Mid statement overwrites the first character in place, so "english" becomes
            ' "English".
            Mid(firstWord, 1, 1) = Mid(firstWord, 1, 1).ToUpper
            Mid(secondWord, 1, 1) = Mid(secondWord, 1, 1).ToUpper
            rbEnglish.Text = firstWord & " to " & secondWord
            rbItalian.Text = secondWord & " to " & firstWord

        End If

        LoadVocabulary()
        currentWordIndex = 0
        ShuffleWords()
        ShowNextWord()

    End Sub
End Class
