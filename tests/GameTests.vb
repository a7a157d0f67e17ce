'Forms need one display and one thread at a time, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class GameTests
    '--------------------------------------------------------------------------------------------------------------------------
    ' Module Name:      GameTests.vb
    ' Module Purpose:   Drives the real OsAndXs forms as a player would: shows them so Load runs, presses their buttons and
    '                   menu items, clicks the square labels and sends keypad keys through the controls' own event path,
    '                   then reads the labels.
    '
    ' Date            Change
    ' 15 Dec 2026     Original code
    '--------------------------------------------------------------------------------------------------------------------------

    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   ShownGame, ClickOn, Press, Play, Board
    ' Procedure Purpose:    Show a new main form; click a label; send a key to the focusable Exit button, from where the
    '                       form's key preview takes it; play the given squares (1 - 9) with the keypad; read the nine
    '                       squares from 1 to 9, with - for an empty one.
    '--------------------------------------------------------------------------------------------------------------------------
    Private Shared Function ShownGame() As frmOsAndXs
        Dim game As New frmOsAndXs()
        ' Show, not just construction, raises Load, so whatever the form sets up there is in place
        ' before a test acts; it also creates the window handles that Press puts in its message.
        game.Show()
        Return game
    End Function

    Private Shared Sub ClickOn(label As Label)
        ' OnClick is protected on Control, so it is reached by reflection with the instance and
        ' non-public flags; it raises Click to the label's handlers as a mouse click would, with
        ' no screen position or pointer needed.
        GetType(Control).GetMethod("OnClick", Flags).Invoke(label, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Press(game As frmOsAndXs, key As Keys)
        ' &H100 is the Windows key-down message; the key code travels in wParam and lParam is left
        ' zero.
        Dim msg As Message = Message.Create(game.btnExit.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        ' The message goes straight through the control's own key processing instead of the
        ' message queue, so the test needs no running message loop.
        GetType(Control).GetMethod("ProcessKeyMessage", Flags).Invoke(game.btnExit, New Object() {msg})
    End Sub

    Private Shared Sub Play(game As frmOsAndXs, ParamArray squares As Integer())
        For Each square In squares
            ' The keypad key codes follow NumPad0 in order, so square 7 becomes NumPad0 + 7, which
            ' is NumPad7.
            Press(game, Keys.NumPad0 + square)
        Next
    End Sub

    Private Shared Function Board(game As frmOsAndXs) As String
        ' Each label is looked up by name in the form's Controls, and an empty square becomes "-",
        ' so character i of the result is square i; an O on square 1 alone reads "O--------".
        Return String.Concat(From i In Enumerable.Range(1, 9)
                             Let text = game.Controls("lblBox" & i).Text
                             Select If(text = "", "-", text))
    End Function

    <Fact>
    Public Sub Start_ProgramStaysUpWithAnEmptyBoardThatIgnoresMovesUntilAGameStarts()
        'xunit runs a shadow copy of the assembly, so the program is taken from the test folder.
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OsAndXs.exe")
        ' The quoted path keeps spaces in the folder name from splitting the argument; the program
        ' must still be running after four seconds, and it is then killed so it does not outlive
        ' the test run.
        Using program = Process.Start("mono", """" & exe & """")
            Threading.Thread.Sleep(4000)
            Assert.False(program.HasExited)
            program.Kill()
        End Using
        Using game = ShownGame()
            ' A click and a keypad move are both tried before New Game is pressed, and the three
            ' labels are joined so one check shows they all stay blank.
            ClickOn(game.lblBox1)
            Play(game, 5)
            Assert.Equal("---------", Board(game))
            Assert.Equal("", game.lblWinner.Text & game.lblOScore.Text & game.lblXScore.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewGame_StartsWithTheChosenPlayerAndDisablesTheStartControls()
        Using game = ShownGame()
            game.rdoXStarts.Checked = True
            game.btnNewGame.PerformClick()
            ClickOn(game.lblBox1)
            Assert.Equal("X--------", Board(game))
            Assert.False(game.btnNewGame.Enabled Or game.OStartsToolStripMenuItem.Enabled Or
                         game.XStartsToolStripMenuItem.Enabled Or game.BtnResetScores.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MenuStarts_PickTheirPlayerAndLeaveTheOptionButtons()
        Using game = ShownGame()
            game.XStartsToolStripMenuItem.PerformClick()
            ClickOn(game.lblBox1)
            Assert.Equal("X--------", Board(game))
            ' The menu item sets the starter without moving the option buttons, so O's button
            ' keeps its default check.
            Assert.True(game.rdoOStarts.Checked)
        End Using
        Using game = ShownGame()
            game.rdoXStarts.Checked = True
            game.OStartsToolStripMenuItem.PerformClick()
            ClickOn(game.lblBox1)
            Assert.Equal("O--------", Board(game))
            Assert.True(game.rdoXStarts.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ClickSquare_PlacesTheMarkAndPassesTheTurnButATakenSquareChangesNothing()
        Using game = ShownGame()
            game.btnNewGame.PerformClick()
            ClickOn(game.lblBox1)
            ' The repeated click on square 1 is ignored and the turn stays with X, so X lands on
            ' square 9; O moving first here also shows O starts by default.
            ClickOn(game.lblBox1)
            ClickOn(game.lblBox9)
            Assert.Equal("O-------X", Board(game))
        End Using
    End Sub

    <Fact>
    Public Sub Keypad_PlacesTheMarkOnTheSquareAtTheSamePlaceAndOtherKeysDoNothing()
        Using game = ShownGame()
            game.btnNewGame.PerformClick()
            ' D5 is the top-row digit, not a keypad key, so it places nothing and O still makes
            ' the first move, on square 7.
            Press(game, Keys.D5)
            Play(game, 7, 3)
            Assert.Equal("--X---O--", Board(game))
        End Using
    End Sub

    <Fact>
    Public Sub Ring_SeventhMoveRemovesTheFirstMarkAndTheWinCheckDoesNotCountIt()
        Using game = ShownGame()
            game.btnNewGame.PerformClick()
            Play(game, 1, 2, 5, 3, 6, 7)
            Assert.Equal("OXX-OOX--", Board(game))
            'With the first O still on square 1, square 9 would complete the diagonal 1-5-9.
            Play(game, 9)
            Assert.Equal("-XX-OOX-O", Board(game))
            Assert.Equal("", game.lblWinner.Text)
            ' The eighth mark, X on 4, removes X's first mark on square 2, so the board never
            ' holds more than six marks.
            Play(game, 4)
            Assert.Equal("--XXOOX-O", Board(game))
        End Using
    End Sub

    <Fact>
    Public Sub Win_ShowsTheWinnerScoresEndsTheGameAndEnablesTheStartControls()
        Using game = ShownGame()
            game.rdoXStarts.Checked = True
            game.btnNewGame.PerformClick()
            ' X takes 1, 2 and 3 on the fifth move while O holds 4 and 5.
            Play(game, 1, 4, 2, 5, 3)
            Assert.Equal("X wins!", game.lblWinner.Text)
            Assert.Equal("1", game.lblXScore.Text)
            ' O's score stays blank rather than showing 0.
            Assert.Equal("", game.lblOScore.Text)
            Assert.True(game.btnNewGame.Enabled And game.OStartsToolStripMenuItem.Enabled And
                        game.XStartsToolStripMenuItem.Enabled And game.BtnResetScores.Enabled)
            ' After the win a click and a key both change nothing.
            ClickOn(game.lblBox9)
            Play(game, 8)
            Assert.Equal("XXXOO----", Board(game))
        End Using
    End Sub

    <Theory>
    <InlineData(1, 2, 3)> <InlineData(4, 5, 6)> <InlineData(7, 8, 9)>
    <InlineData(1, 4, 7)> <InlineData(2, 5, 8)> <InlineData(3, 6, 9)>
    <InlineData(1, 5, 9)> <InlineData(3, 5, 7)>
    Public Sub Win_EachLineOfThreeWins(a As Integer, b As Integer, c As Integer)
        ' The six other squares come in ascending order; X takes the first two, which cannot make
        ' a line, and O finishes its own line on the fifth move; for 1-5-9 X takes 2 and 3.
        Dim others = Enumerable.Range(1, 9).Except({a, b, c}).ToArray()
        Using game = ShownGame()
            game.btnNewGame.PerformClick()
            Play(game, a, others(0), b, others(1))
            Assert.Equal("", game.lblWinner.Text)
            Play(game, c)
            Assert.Equal("O wins!", game.lblWinner.Text)
            Assert.Equal("1", game.lblOScore.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetScores_SetsBothScoresToZeroAndBlanksTheirLabels()
        Using game = ShownGame()
            game.btnNewGame.PerformClick()
            Play(game, 1, 4, 2, 5, 3)
            game.BtnResetScores.PerformClick()
            Assert.Equal("", game.lblOScore.Text)
            game.btnNewGame.PerformClick()
            Play(game, 1, 4, 2, 5, 3)
            ' O's score reads 1 after the next win, so Reset set the count to zero and did more
            ' than blank the label.
            Assert.Equal("1", game.lblOScore.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_TheButtonAndTheMenuItemCloseTheGame()
        Dim game = ShownGame()
        game.btnExit.PerformClick()
        ' A shown form that is closed is disposed, so no Using block is needed here.
        Assert.True(game.IsDisposed)
        game = ShownGame()
        game.ExitToolStripMenuItem.PerformClick()
        Assert.True(game.IsDisposed)
    End Sub

    <Fact>
    Public Sub About_OpensTheDialogWithTheVersionAndClosesAndOpensAgain()
        Using game = ShownGame()
            For Each time In {1, 2}
                game.AboutToolStripMenuItem.PerformClick()
                ' Single fails unless exactly one About dialog is open, so the second pass also
                ' checks that the first dialog did not stay open.
                Dim about = Application.OpenForms.OfType(Of frmAbout)().Single()
                Assert.True(about.Visible)
                Assert.Equal("Version " & GetType(frmAbout).Assembly.GetName().Version.ToString(), about.lblVersion.Text)
                about.btnOK.PerformClick()
                Assert.True(about.IsDisposed)
            Next
        End Using
    End Sub

End Class
