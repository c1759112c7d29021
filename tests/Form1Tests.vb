' Drives Form1 as the program shows it, on the shipped english-italian.txt and a one-word
' german-french.txt written beside it.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The vocabulary lists are read from a "vocabs" folder beside the running program, the same
    ''' place the form is expected to list and load them from.
    ''' </summary>
    Private ReadOnly vocabsFolder As String = Path.Combine(Application.StartupPath, "vocabs")
    Private ReadOnly germanFrench As String = Path.Combine(vocabsFolder, "german-french.txt")
    ''' <summary>
    ''' Read once per test instance; each line is taken as two comma-separated columns, English
    ''' first and Italian second.
    ''' </summary>
    Private ReadOnly englishItalian As String() = File.ReadAllLines(Path.Combine(vocabsFolder, "english-italian.txt"))
    Private ReadOnly form As Form1

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a freshly written
    ''' german-french.txt and a new form.
    ''' </summary>
    Public Sub New()
        ' The file is written before the form is created, so the form can list it when it starts.
        File.WriteAllLines(germanFrench, {"Hund,chien"})
        form = New Form1()
        form.Show()
    End Sub

    ''' <summary>
    ''' The form is closed before the file it may have loaded is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        File.Delete(germanFrench)
    End Sub

    ' The other column of the english-italian.txt line whose given column is the word asked.
    Private Function Answer(Optional column As Integer = 1) As String
        For Each line As String In englishItalian
            Dim parts As String() = line.Split(","c)
            ' With column 1, the first field is matched against the prompt and the second is
            ' returned; with column 0, it is the other way round. No match, as after switching
            ' lists, gives Nothing.
            If parts(1 - column) = form.lblPrompt.Text Then Return parts(column)
        Next
        Return Nothing
    End Function

    Private Sub Check(userAnswer As String)
        form.txtAnswer.Text = userAnswer
        form.btnCheck.PerformClick()
    End Sub

    ' Clicks the button; returns the caption of the message box that it shows, closed here, or "".
    Private Function Press(button As Button) As String
        Dim caption As String = ""
        ' While PerformClick blocks on a modal box, that box's message loop lets this timer tick
        ' and close it. If no box appears, PerformClick returns first and the timer is disposed
        ' before it ever ticks.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open IsNot form Then
                                            caption = open.Text
                                            open.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        button.PerformClick()
        ' Disposing stops the timer, so it cannot close a form that appears later.
        closer.Dispose()
        Return caption
    End Function

    <Fact>
    Public Sub Start_AsksAWordOfTheListAndListsTheFiles()
        Assert.NotNull(Answer())
        Assert.Contains("english-italian.txt", form.ListBox1.Items.Cast(Of String)())
        Assert.Contains("german-french.txt", form.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Check_RightAnswerInAnyCaseIsCorrectOnce()
        Check(Answer().ToUpper())

        Assert.Equal("Correct!", form.lblCorrect.Text)
        ' The disabled button means a word can be scored only once.
        Assert.False(form.btnCheck.Enabled)
    End Sub

    <Fact>
    Public Sub Check_IgnoresAnEmptyAnswerAndShowsTheRightOneForAWrongAnswer()
        Check("  ")
        Assert.Equal("", form.lblCorrect.Text)
        Assert.True(form.btnCheck.Enabled)

        Check("wrong")
        Assert.Equal("Incorrect. The correct answer is: " & Answer(), form.lblCorrect.Text)
    End Sub

    <Fact>
    Public Sub Next_KeepsAnUncheckedWordAndWrapsRoundAfterTheLast()
        Dim unchecked As String = form.lblPrompt.Text
        ' Pressing Next before checking shows no box and keeps the word.
        Assert.Equal("", Press(form.btnNext))
        Assert.Equal(unchecked, form.lblPrompt.Text)

        Dim count As Integer = englishItalian.Length
        Dim asked As New List(Of String)()
        ' One right answer and one Next for each word but the last; each Next enables Check again.
        For i As Integer = 1 To count - 1
            asked.Add(form.lblPrompt.Text)
            Check(Answer())
            Assert.Equal("", Press(form.btnNext))
            Assert.True(form.btnCheck.Enabled)
        Next
        asked.Add(form.lblPrompt.Text)
        Check(Answer())

        Assert.Equal("Finished", Press(form.btnNext))
        ' Exactly count distinct prompts means no word was asked twice before the wrap.
        Assert.Equal(count, asked.Distinct().Count())
        Assert.NotNull(Answer())
    End Sub

    <Fact>
    Public Sub Direction_ItalianToEnglishAsksTheSecondColumn()
        form.rbItalian.Checked = True
        Check(Answer(0))

        Assert.Equal("Correct!", form.lblCorrect.Text)
    End Sub

    <Fact>
    Public Sub Choose_LoadsTheSelectedListAndRenamesTheDirections()
        Check(Answer())
        ' With nothing selected, the button leaves the current word and result as they are.
        form.btnVocab.PerformClick()
        Assert.Equal("Correct!", form.lblCorrect.Text)

        form.ListBox1.SelectedItem = "german-french.txt"
        form.btnVocab.PerformClick()

        Assert.Equal("Hund", form.lblPrompt.Text)
        Assert.Equal("German to French", form.rbEnglish.Text)
        Assert.Equal("French to German", form.rbItalian.Text)

        ' A line with no comma is loaded without a box, and the form shows no prompt or result for
        ' it.
        File.WriteAllLines(germanFrench, {"Hund chien"})
        form.ListBox1.SelectedItem = "german-french.txt"
        Assert.Equal("", Press(form.btnVocab))
        Check("Hund")
        Assert.Equal("", form.lblPrompt.Text & form.lblCorrect.Text)
    End Sub
End Class
