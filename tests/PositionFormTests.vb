''' <summary>
''' Checks the Position Editor. Typing coordinates moves player 1, and Button1 adds a named position
''' to the level's file and list whatever the culture's decimal mark. Choosing an entry, or entering
''' a new level with FixStart checked, teleports the player.
''' </summary>
Public Class PositionFormTests
    ''' <summary>
    ''' Types the text into the box as a user would, ending with the box's KeyUp.
    ''' </summary>
    Shared Sub Type(box As TextBox, text As String)
        box.Text = text
        ' Setting Text alone raises no KeyUp, so the protected OnKeyUp is called through
        ' reflection to run the box's KeyUp handler.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.None)})
    End Sub

    <Fact>
    Sub TypingMovesPlayerOneUnlessBoxIsNotNumber()
        Using game As New StandIn("us")
            Run(Sub()
                    ShowMainWindow()
                    Forms.Form1.PosButton.PerformClick()
                    Dim form As Global.Trainer1.PositionForm = Forms.PositionForm
                    Type(form.TextBox1, "1.5")
                    Type(form.TextBox2, "2")
                    Type(form.TextBox3, "3")
                    ' Once all three boxes are typed, player 1 must stand at 1.5, 2, 3.
                    Assert.Contains("p1 1.5 2 3", game.Dump())
                    ' "2x" is not a number, so the box turns Salmon and player 1 keeps its earlier
                    ' Y of 2.
                    Type(form.TextBox2, "2x")
                    Assert.Equal(Drawing.Color.Salmon, form.TextBox2.BackColor)
                    Assert.Contains("p1 1.5 2 3", game.Dump())
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub AddAppendsNameAndPositionToFileAndListInAnyCulture()
        Dim folder As String = UsePositions()
        Using game As New StandIn("us")
            game.Send("level 4 0")
            Run(Sub()
                    ShowMainWindow()
                    ' Added positions go to the file named after currentLevel, so the test first
                    ' waits until Form1 has read level 4.
                    Assert.True(WaitFor(Function() Forms.Form1.currentLevel(0) = 4))
                    Forms.Form1.PosButton.PerformClick()
                    Dim form As Global.Trainer1.PositionForm = Forms.PositionForm
                    ' Answers the modal input box as a user would: types the name and presses OK.
                    Dim names As New Queue(Of String)({"Ledge", "Top"})
                    ' Button1's input box is modal, so PerformClick blocks. This timer keeps
                    ' ticking inside the box's message loop, finds the box by its AcceptButton and
                    ' answers it with the next name every 50 ms.
                    Dim answer As New Timer With {.Interval = 50, .Enabled = True}
                    AddHandler answer.Tick,
                        Sub()
                            For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                If box.AcceptButton IsNot Nothing Then
                                    box.Controls.OfType(Of TextBox)().Single().Text = names.Dequeue()
                                    box.AcceptButton.PerformClick()
                                End If
                            Next
                        End Sub
                    ' With "x" in TextBox1, Button1 must add nothing and ask for no name. The
                    ' first name later stored is still Ledge, which shows the queue was not
                    ' touched.
                    form.TextBox1.Text = "x"
                    form.TextBox2.Text = "2"
                    form.TextBox3.Text = "3"
                    form.Button1.PerformClick()
                    Assert.Empty(form.ComboBox1.Items)
                    ' A comma culture writes and reads the file as any other.
                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                    form.TextBox1.Text = "1,5"
                    form.Button1.PerformClick()
                    Assert.Equal("Ledge=1.5,2,3" & vbCrLf, File.ReadAllText(Path.Combine(folder, "4,0.txt")))
                    form.TextBox1.Text = "4"
                    form.Button1.PerformClick()
                    answer.Dispose()
                    ' The second entry follows the first entry's line break, and the list shows
                    ' both names in the order they were added.
                    Assert.Equal("Ledge=1.5,2,3" & vbCrLf & "Top=4,2,3", File.ReadAllText(Path.Combine(folder, "4,0.txt")))
                    Assert.Equal({"Ledge", "Top"}, form.ComboBox1.Items.Cast(Of String)())
                    ' With FixStart checked, LoadLevel moves player 1 to the file's first entry,
                    ' Ledge at 1.5, 2, 3.
                    form.FixStart.Checked = True
                    form.LoadLevel()
                    Assert.Contains("p1 1.5 2 3", game.Dump())
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub ChoosingEntryOrChangingLevelTeleports()
        UsePositions("4,0", "Start=1,2,3" & vbCrLf & "Boss=4,5,6", "4,1", "Far=7,8,9" & vbCrLf & "Near=1,1,1", "4,2", "")
        Using game As New StandIn("us")
            game.Send("level 4 0")
            Run(Sub()
                    ShowMainWindow()
                    Forms.Form1.PosButton.PerformClick()
                    Dim form As Global.Trainer1.PositionForm = Forms.PositionForm
                    ' Waits for Form1's tick to report level 4, act 0 and fill the list with Start
                    ' and Boss.
                    Assert.True(WaitFor(Function() form.ComboBox1.Items.Count = 2))
                    ' Choosing Boss fills the boxes with its coordinates and moves player 1 to 4,
                    ' 5, 6.
                    form.ComboBox1.SelectedIndex = 1
                    Assert.Equal("4", form.TextBox1.Text)
                    Assert.Contains("p1 4 5 6", game.Dump())
                    form.FixStart.Checked = True
                    ' Entering act 1 with FixStart checked must move the player to the new file's
                    ' first entry, Far at 7, 8, 9.
                    game.Send("level 4 1")
                    Assert.True(WaitFor(Function() form.TextBox1.Text = "7"))
                    Assert.Contains("p1 7 8 9", game.Dump())
                    ' The teleport must end with the form's Timer1 stopped.
                    Assert.True(WaitFor(Function() Not form.Timer1.Enabled))
                    game.Send("level 4 2")
                    ' The file for act 2 is empty, so the list must end up empty.
                    Assert.True(WaitFor(Function() form.ComboBox1.Items.Count = 0))
                End Sub)
        End Using
    End Sub
End Class
