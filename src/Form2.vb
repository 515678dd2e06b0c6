''' <summary>
''' Runs a quiz over the rows of Form1.Haw: it shows a question, stores the clicked island number
''' and compares it with the expected answer. The shared field row tracks the current question. It
''' is set to 1 on Load and advances after each answer. Button1 writes the user name, a timestamp
''' and the rows to a text file. Button2 finds the first all-empty row, passes it to Form1.setlbl
''' and closes the form.
''' </summary>
Public Class Form2
    Dim row As Integer
    Dim userName As String = ""
    Dim lastUpdate As String = ""

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form2_Load
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs)
        ' Questions start at row 1, and every loop here starts there too.
        row = 1
        Question.Text = "Q" & row & ":" & Form1.Haw(row, 0)
    End Sub

    Private Sub Honolulu_Click(sender As Object, e As EventArgs) Handles Honolulu.Click
        ' Each button passes its island number as text, from "1" to "4", so it is compared with
        ' column 2 as a string.
        NextQuestion("1")
    End Sub

    Private Sub Oafuisland_Click(sender As Object, e As EventArgs) Handles Oafuisland.Click
        NextQuestion("2")
    End Sub

    Private Sub Hawaiiisland_Click(sender As Object, e As EventArgs) Handles Hawaiiisland.Click
        NextQuestion("3")
    End Sub

    Private Sub Mauiisland_Click(sender As Object, e As EventArgs) Handles Mauiisland.Click
        NextQuestion("4")
    End Sub

    Private Sub NextQuestion(ByVal island As String)
        ' Column 1 holds the pick, column 2 the expected answer.
        If Form1.Haw(row, 0) = "" Then Exit Sub
        Form1.Haw(row, 1) = island
        ' A match does nothing, and a mismatch only shows a message; row advances in both cases.
        If Form1.Haw(row, 2) = island Then

        Else
            '失敗
            MsgBox("Mistake", , "Hawaii")
        End If
        row = row + 1

        If row > 200 Then
            Me.Close()
        End If
        ' An empty question marks the end; row stays on it, so later clicks change nothing.
        If Form1.Haw(row, 0) = "" Then
            Question.Text = "Question END"
        Else
            Question.Text = "Q" & row & ":" & Form1.Haw(row, 0)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error GoTo Lerro
        Dim hawdata As String = "Hawaii.txt"

        ' False overwrites any existing file, and the relative path resolves against the current
        ' working directory.
        Dim objWriter As New System.IO.StreamWriter(hawdata, False)

        objWriter.Write(userName & vbCrLf)

        lastUpdate = Format(Now, "yyyy/MM/dd HH:mm:ss")
        objWriter.Write(lastUpdate & vbCrLf)

        Dim i As Integer = 1
        ' And binds tighter than Or: rows are written until one has all three columns empty, or i
        ' reaches 200.
        Do Until Form1.Haw(i, 0) = "" And Form1.Haw(i, 1) = "" And Form1.Haw(i, 2) = "" Or i >= 200
            ' Each row becomes three lines: question, pick and expected answer. So three rows give
            ' nine lines after the two header lines.
            objWriter.Write(Form1.Haw(i, 0) & vbCrLf)
            objWriter.Write(Form1.Haw(i, 1) & vbCrLf)
            objWriter.Write(Form1.Haw(i, 2) & vbCrLf)
            i = i + 1
        Loop

        ToolStripStatusLabel2.Text = "Last Update:" & lastUpdate

' Lerro is reached after an error or by falling through after success, when Err.Number is 0 and no
' message appears.
Lerro:
        If Err.Number <> 0 Then MsgBox(Err.Description, , "Hawaii")
        ' Closing the writer flushes its buffered text to the file.
        If objWriter IsNot Nothing Then objWriter.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        row = 1
        Do Until Form1.Haw(row, 0) = "" And Form1.Haw(row, 1) = "" And Form1.Haw(row, 2) = "" Or row >= 200
            row = row + 1
        Loop
        ' With rows 1 to 5 filled, row is 6 here.
        Form1.setlbl(row)
        Me.Close()
    End Sub
End Class
