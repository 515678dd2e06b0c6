<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class QuizTests
    ''' <summary>
    ''' Forms holds the default form instances, the same ones the program reaches as Form1 and
    ''' Form2.
    ''' </summary>
    ReadOnly Forms As Hawaii.My.MyProject.MyForms = Hawaii.My.MyProject.Forms

    ' Starts the program's main form in a new working folder that holds three questions.
    Private Sub Start()
        ' Setting each default instance to Nothing makes the next access build a fresh form for
        ' this test.
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
        ' Each test gets its own random temporary folder, since Form1 opens Hawaii.txt by a
        ' relative path.
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        ' Two header lines, then three lines for each of three questions.
        IO.File.WriteAllText("Hawaii.txt", "Ann" & vbCrLf & "2016/05/16 00:00:00" & vbCrLf &
            "Waikiki Beach" & vbCrLf & vbCrLf & "1" & vbCrLf &
            "Kilauea" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf &
            "Haleakala" & vbCrLf & vbCrLf & "4" & vbCrLf)
        Forms.Form1.Show()
    End Sub

    ' Clicks a button and returns the title of the message box it brings up, if any.
    Private Function BoxAfter(button As Button) As String
        Dim title As String = ""
        ' The tick runs inside the message box's own loop, closing the newest open form and
        ' keeping its title; with no box, PerformClick returns before any tick and the title stays
        ' empty.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim box As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                    title = box.Text
                                    box.Close()
                                End Sub
        closer.Start()
        button.PerformClick()
        closer.Stop()
        Return title
    End Function

    <Fact>
    Public Sub MainFormLoadsQuestionsFromWorkingFolder()
        Start()
        Assert.Equal("Kilauea", Forms.Form1.Haw(2, 0))
        Assert.Equal("2", Forms.Form1.Haw(2, 1))
        Assert.Equal("4", Forms.Form1.Haw(3, 2))
        ' Row 4 lies past the three questions, so loading never assigned it.
        Assert.Null(Forms.Form1.Haw(4, 0))
        Assert.Equal("3 questions", Forms.Form1.Label1.Text)
    End Sub

    <Fact>
    Public Sub ReturnShowsCountAndClosesChoice()
        Start()
        Forms.Form1.Button1.PerformClick()
        Dim choice = Forms.Form2
        ' The expected "4 questions" shows the count is taken from Haw again on return.
        Forms.Form1.Haw(4, 0) = "Mauna Kea"
        choice.Button2.PerformClick()
        Assert.Equal("4 questions", Forms.Form1.Label1.Text)
        Assert.True(choice.IsDisposed)
    End Sub

    <Fact>
    Public Sub AnswersAreRecordedAndQuizEnds()
        Start()
        Forms.Form1.Button1.PerformClick()
        Dim choice = Forms.Form2
        Assert.Equal("Q1:Waikiki Beach", choice.Question.Text)
        Assert.Equal("", BoxAfter(choice.Honolulu))
        Assert.Equal("1", Forms.Form1.Haw(1, 1))
        Assert.Equal("Q2:Kilauea", choice.Question.Text)
        ' Answering Kilauea with Mauiisland brings up a box titled Hawaii and stores 4 in column
        ' 1.
        Assert.Equal("Hawaii", BoxAfter(choice.Mauiisland))
        Assert.Equal("4", Forms.Form1.Haw(2, 1))
        Assert.Equal("Q3:Haleakala", choice.Question.Text)
        BoxAfter(choice.Mauiisland)
        Assert.Equal("Question END", choice.Question.Text)
    End Sub

    <Fact>
    Public Sub SaveInMidQuizKeepsTheShownQuestion()
        Start()
        Forms.Form1.Button1.PerformClick()
        Dim choice = Forms.Form2
        BoxAfter(choice.Honolulu)
        choice.Button1.PerformClick()
        ' The save time follows "Last Update:" in the status label and must reappear as the file's
        ' second line.
        Dim lastUpdate As String = choice.ToolStripStatusLabel2.Text.Replace("Last Update:", "")
        ' The saved file starts with an empty line, and row 1 now holds the answer 1 in its middle
        ' line.
        Assert.Equal(vbCrLf & lastUpdate & vbCrLf &
            "Waikiki Beach" & vbCrLf & "1" & vbCrLf & "1" & vbCrLf &
            "Kilauea" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf &
            "Haleakala" & vbCrLf & vbCrLf & "4" & vbCrLf, IO.File.ReadAllText("Hawaii.txt"))
        Assert.Equal("", BoxAfter(choice.Hawaiiisland))
        Assert.Equal("3", Forms.Form1.Haw(2, 1))
        Assert.Equal("Q3:Haleakala", choice.Question.Text)
        ' Locking Hawaii.txt with FileShare.None blocks the second save, which must leave the
        ' first save time showing.
        Using New IO.FileStream("Hawaii.txt", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            BoxAfter(choice.Button1)
        End Using
        Assert.Equal("Last Update:" & lastUpdate, choice.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Public Sub ClicksAfterTheEndChangeNothing()
        Start()
        Forms.Form1.Button1.PerformClick()
        Dim choice = Forms.Form2
        BoxAfter(choice.Honolulu)
        BoxAfter(choice.Hawaiiisland)
        BoxAfter(choice.Mauiisland)
        ' Once the quiz has ended, another answer shows no box and adds no fourth row.
        Assert.Equal("", BoxAfter(choice.Oafuisland))
        Assert.Equal("4", Forms.Form1.Haw(3, 1))
        Assert.Null(Forms.Form1.Haw(4, 1))
    End Sub
End Class
