Public Class Form1
    Public Haw(200, 2) As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objReader As New System.IO.StreamReader("Hawaii.txt")
        Dim a As Integer = 1

        ' Line 1 is the user name, line 2 the last update; then three lines a row.
        objReader.ReadLine()
        objReader.ReadLine()
        Do Until objReader.EndOfStream Or a >= 200
            Haw(a, 0) = objReader.ReadLine()
            Haw(a, 1) = objReader.ReadLine()
            Haw(a, 2) = objReader.ReadLine()
            a = a + 1
        Loop
        objReader.Close()

        setlbl(a)
    End Sub

    Public Sub setlbl(ByVal n As Integer)
        Label1.Text = n - 1 & " questions"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()
    End Sub
End Class
