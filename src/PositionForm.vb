Imports System.Collections.ObjectModel

Public Class PositionForm
    ''' <summary>
    ''' Positions runs parallel to ComboBox1.Items: entry i holds the X, Y, Z Singles for item i.
    ''' Both are cleared together in LoadLevel and appended together in Button1_Click.
    ''' </summary>
    Dim Positions As New Collection(Of Single())
    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp, TextBox2.KeyUp, TextBox3.KeyUp
        ' The nested checks stop at the first box that is not a float and colour it salmon; boxes
        ' after it keep their previous colour. Memory is written only when all three parse.
        If isFloat(TextBox1.Text) Then
            TextBox1.BackColor = Color.White
            If isFloat(TextBox2.Text) Then
                TextBox2.BackColor = Color.White
                If isFloat(TextBox3.Text) Then
                    TextBox3.BackColor = Color.White
                    ' Each write re-reads the 4-byte pointer stored at Form1.P1Ptr1 and adds 32,
                    ' 36 or 40, so X, Y and Z go to three consecutive 4-byte Singles in that
                    ' block.
                    WriteBytes(BitConverter.ToUInt32(ReadBytes(Form1.P1Ptr1, 4), 0) + 32, BitConverter.GetBytes(CSng(TextBox1.Text)))
                    WriteBytes(BitConverter.ToUInt32(ReadBytes(Form1.P1Ptr1, 4), 0) + 36, BitConverter.GetBytes(CSng(TextBox2.Text)))
                    WriteBytes(BitConverter.ToUInt32(ReadBytes(Form1.P1Ptr1, 4), 0) + 40, BitConverter.GetBytes(CSng(TextBox3.Text)))
                Else
                    TextBox3.BackColor = Color.Salmon
                End If
            Else
                TextBox2.BackColor = Color.Salmon
            End If
        Else
            TextBox1.BackColor = Color.Salmon
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list from positions\&lt;level part 0&gt;,&lt;level part 1&gt;.txt under the
    ''' current directory. If that file is missing, both the list and Positions stay empty.
    ''' </summary>
    Public Sub LoadLevel()
        ComboBox1.Items.Clear()
        Positions.Clear()
        Dim splstr() As String
        Dim i As Integer
        Dim x As String
        Dim splln() As String
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\positions\" & Form1.currentLevel(0) & "," & Form1.currentLevel(1) & ".txt") Then
            ' Split receives only the first character of vbCrLf, which is the carriage return, so
            ' each later line begins with a line feed. The Trim loop below removes it.
            splstr = (My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory & "\positions\" & Form1.currentLevel(0) & "," & Form1.currentLevel(1) & ".txt").Split(vbCrLf))
            For i = 0 To splstr.Length - 1
                splstr(i) = splstr(i).Trim
            Next
            For Each x In splstr
                ' A line is kept when it has "=" and at least two commas. For example,
                ' "Start=1.5,2,3" adds the name "Start" and the values {1.5, 2, 3}.
                If x.Contains("=") And x.Split(",").Length >= 3 Then
                    splln = x.Split("=")
                    ComboBox1.Items.Add(splln(0))
                    ' str2sng converts each part with Single.Parse, so a non-numeric coordinate
                    ' throws while the file is loading.
                    Positions.Add(Array.ConvertAll(splln(1).Split(","), New Converter(Of String, Single)(AddressOf str2sng)))
                End If
            Next
            ' Setting SelectedIndex to 0 already raises SelectedIndexChanged, which teleports.
            ' Teleport is then called once more and the timer repeats it.
            If FixStart.Checked And ComboBox1.Items.Count > 0 Then
                ComboBox1.SelectedIndex = 0
                Teleport()
                ' The timer runs at 10 ms. Ticks 1 to 9 each teleport again, and tick 10 resets
                ' the counter and stops the timer.
                Timer1.Start()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Nothing is added unless all three boxes are numbers, so the list and Positions stay in step.
        If Not (isFloat(TextBox1.Text) And isFloat(TextBox2.Text) And isFloat(TextBox3.Text)) Then Exit Sub
        ComboBox1.Items.Add(InputBox("Title?", , "New Position"))
        Dim i As Integer
        ' Written the same in every culture, so the commas only separate the values.
        Dim Invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Positions.Add({CSng(TextBox1.Text), CSng(TextBox2.Text), CSng(TextBox3.Text)})
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.CurrentDirectory & "\positions") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.CurrentDirectory & "\positions")
        End If
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CurrentDirectory & "\positions\" & Form1.currentLevel(0) & "," & _
                                                Form1.currentLevel(1) & ".txt", ComboBox1.Items(0) & "=" & Positions.Item(0)(0).ToString(Invariant) & _
                                                "," & Positions.Item(0)(1).ToString(Invariant) & "," & Positions.Item(0)(2).ToString(Invariant) & vbCrLf, False)
        If Positions.Count = 1 Then Exit Sub
        For i = 1 To Positions.Count - 1
            If i < Positions.Count - 1 Then
                My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CurrentDirectory & "\positions\" & Form1.currentLevel(0) & "," & _
                                                Form1.currentLevel(1) & ".txt", ComboBox1.Items(i) & "=" & Positions.Item(i)(0).ToString(Invariant) & _
                                                "," & Positions.Item(i)(1).ToString(Invariant) & "," & Positions.Item(i)(2).ToString(Invariant) & vbCrLf, True)
            Else
                My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CurrentDirectory & "\positions\" & Form1.currentLevel(0) & "," & _
                                                Form1.currentLevel(1) & ".txt", ComboBox1.Items(i) & "=" & Positions.Item(i)(0).ToString(Invariant) & _
                                                "," & Positions.Item(i)(1).ToString(Invariant) & "," & Positions.Item(i)(2).ToString(Invariant), True)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Counts Timer1 ticks since the timer last started. It is reset to 0 when the timer stops.
    ''' </summary>
    Dim ticks As Byte
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ticks += 1
        If ticks < 10 Then
            Teleport()
        Else
            ticks = 0
            Timer1.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Requires ComboBox1.SelectedIndex to be a valid index into Positions. It shows the stored
    ''' values in the boxes and writes them to the same offsets that TextBox_KeyUp uses.
    ''' </summary>
    Public Sub Teleport()
        TextBox1.Text = Positions.Item(ComboBox1.SelectedIndex)(0)
        TextBox2.Text = Positions.Item(ComboBox1.SelectedIndex)(1)
        TextBox3.Text = Positions.Item(ComboBox1.SelectedIndex)(2)
        WriteBytes(BitConverter.ToUInt32(ReadBytes(Form1.P1Ptr1, 4), 0) + 32, BitConverter.GetBytes(Positions.Item(ComboBox1.SelectedIndex)(0)))
        WriteBytes(BitConverter.ToUInt32(ReadBytes(Form1.P1Ptr1, 4), 0) + 36, BitConverter.GetBytes(Positions.Item(ComboBox1.SelectedIndex)(1)))
        WriteBytes(BitConverter.ToUInt32(ReadBytes(Form1.P1Ptr1, 4), 0) + 40, BitConverter.GetBytes(Positions.Item(ComboBox1.SelectedIndex)(2)))
    End Sub


    ''' <summary>
    ''' Used as the Converter in LoadLevel. It parses the text as Button1_Click writes it, with
    ''' the invariant culture.
    ''' </summary>
    Function str2sng(ByVal a As String) As Single
        Return Single.Parse(a, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Choosing an entry, whether by the user or in code, teleports immediately.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Teleport()
    End Sub
End Class
