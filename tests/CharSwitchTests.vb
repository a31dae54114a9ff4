''' <summary>
''' Checks the character switcher's nine boxes against the StandIn game. In both versions they show
''' each slot's character, picking a character writes its value to that slot, and a value matching
''' no character clears the box without writing anything.
''' </summary>
Public Class CharSwitchTests
    Shared Function Shown() As String()
        Dim form As Global.Trainer1.CharSwitch = Forms.CharSwitch
        Return {form.Sonic, form.Tails, form.Knuckles, form.Amy, form.Gamma, form.Big, form.Tails2, form.Sonic2, form.KnucklesBoss}.Select(Function(box) CStr(box.SelectedItem)).ToArray()
    End Function

    <Theory>
    <InlineData("us")>
    <InlineData("eu")>
    Sub BoxesShowEachSlotsCharacter(version As String)
        Using game As New StandIn(version)
            Run(Sub()
                    ShowMainWindow()
                    Forms.Form1.CharButton.PerformClick()
                    ' Matches the switcher's version choice to the version the game was started
                    ' with, checked for "us" and cleared for "eu".
                    Forms.CharSwitch.RadioButton1.Checked = (version = "us")
                    Assert.Equal({"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big", "Tails", "Sonic", "Knuckles"}, Shown())
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub ChoosingCharacterWritesItsValue()
        Using game As New StandIn("eu")
            Run(Sub()
                    ShowMainWindow()
                    Forms.Form1.CharButton.PerformClick()
                    Forms.CharSwitch.Sonic.SelectedItem = "Big"
                    ' The dump prints a slot's address in hex and its value in decimal, so this
                    ' line shows the write into the Sonic box's slot.
                    Assert.Contains("slot 415845 4786768", game.Dump())
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub UnknownValueClearsBoxAndWritesNothing()
        Using game As New StandIn("us")
            Run(Sub()
                    ShowMainWindow()
                    Forms.Form1.CharButton.PerformClick()
                    Forms.CharSwitch.RadioButton1.Checked = True
                    ' Puts a value that no character has straight into the slot behind the Sonic
                    ' box, then reloads so that the box must show nothing.
                    Global.Trainer1.WriteBytes(&H4157F5, BitConverter.GetBytes(12345))
                    Forms.CharSwitch.LoadData()
                    Assert.Equal({Nothing, "Tails", "Knuckles", "Amy", "Gamma", "Big", "Tails", "Sonic", "Knuckles"}, Shown())
                    ' Loading must leave the unknown value in memory rather than writing over it.
                    Assert.Contains("slot 4157F5 12345", game.Dump())
                End Sub)
        End Using
    End Sub
End Class
