''' <summary>
''' Reads Hawaii.txt from the working folder into the public Haw table on load, labels how many rows
''' it read, and opens Form2 on a click; row 0 stays empty.
''' </summary>
Public Class Form1
    Public Haw(200, 2) As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objReader As New System.IO.StreamReader("Hawaii.txt")
        Dim row As Integer = 1

        ' Line 1 is the user name, line 2 the last update; then three lines a row.
        objReader.ReadLine()
        objReader.ReadLine()
        Do Until objReader.EndOfStream Or row >= 200
            Haw(row, 0) = objReader.ReadLine()
            Haw(row, 1) = objReader.ReadLine()
            Haw(row, 2) = objReader.ReadLine()
            row = row + 1
        Loop
        objReader.Close()

        ' row ends one past the last filled row, and setlbl subtracts one, so three questions give
        ' 4 and "3 questions".
        setlbl(row)
    End Sub

    Public Sub setlbl(ByVal n As Integer)
        Label1.Text = n - 1 & " questions"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()
    End Sub
End Class
