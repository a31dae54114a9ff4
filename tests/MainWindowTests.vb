''' <summary>
''' Checks that Form1 finds the game and keeps the Position Editor's list on the current level's
''' file. Without the game, it must report that and keep the Chao editor's Read disabled.
''' </summary>
Public Class MainWindowTests
    Shared Function ListedNames() As String()
        Return Forms.PositionForm.ComboBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Sub FindsGameAndPositionListFollowsLevel()
        UsePositions("4,0", "Start=1,2,3" & vbCrLf & "Boss=4,5,6", "4,1", "Far=7,8,9")
        Using game As New StandIn("us")
            ' The game now reports level 4, act 0, so the list should come from positions\4,0.txt.
            game.Send("level 4 0")
            Run(Sub()
                    ShowMainWindow()
                    Assert.True(WaitFor(Function() ListedNames().SequenceEqual({"Start", "Boss"})))
                    game.Send("level 4 1")
                    Assert.True(WaitFor(Function() ListedNames().SequenceEqual({"Far"})))
                    ' A level with no positions file leaves the list empty.
                    game.Send("level 5 0")
                    Assert.True(WaitFor(Function() ListedNames().Length = 0))
                    ' currentLevel still follows the game even when the level has no file.
                    Assert.Equal({5, 0}, Forms.Form1.currentLevel)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub WithoutGameNothingIsFound()
        Run(Sub()
                Forms.Form1.Show()
                ' The condition is always false, so this only lets Form1's timer tick for the full
                ' five seconds.
                WaitFor(Function() False)
                Assert.Equal("Game not found", Forms.Form1.Label1.Text)
                Forms.Form1.ChaoButton.PerformClick()
                Assert.False(Forms.ChaoEd.ReadButton.Enabled)
            End Sub)
    End Sub
End Class
