Public Class frmOsAndXs
    '--------------------------------------------------------------------------------------------------------------------------
    ' Module Name:      frmOsAndXs.vb
    ' Module Purpose:   Contains all event handling code associated with the OsAndXs game. This is a game in which you must
    '                   line up three of your symbols, either horizontally, vertically, or diagonally in a three by three
    '                   grid. If your opponent lines up three of their symbols, they win. The game can be played with
    '                   buttons or by using the numbers 1 - 9 on the keypad. (The keypad locations correspond to locations
    '                   on the dilaog form.)
    '
    ' Date            Change
    ' 20 Mar 2021     Original code
    '--------------------------------------------------------------------------------------------------------------------------

    'module level variables
    '--------------------------------------------------------------------------------------------------------------------------
    Private osTurn As Boolean                                                   'determines if it is O's turn
    ''' <summary>
    ''' While this is False, clicks and keypad keys are ignored. It is only set False at load or
    ''' after a win, and start controls are re-enabled only after a win.
    ''' </summary>
    Private gameOn As Boolean                                                   'determines if the game is active
    ''' <summary>
    ''' Index 0 is the bottom-left square and 8 the top-right. Rows run 0-2, 3-5 and 6-8 from the
    ''' bottom up, matching the keypad layout, and each square is shown by lblBox(index + 1). An
    ''' empty string marks an empty square.
    ''' </summary>
    Private gameBoard(8) As String                                              'array to hold the 9 squares
    Private oScore As Integer = 0                                               'tracks wins for O
    Private xScore As Integer = 0                                               'tracks wins for X
    ''' <summary>
    ''' This is a ring of the last six squares played, oldest at qPointer once full, with -1 meaning
    ''' an unused slot. Because only six marks can stand on the nine squares, the board never fills,
    ''' so there is no draw.
    ''' </summary>
    Private q(5) As Integer                                                     'linear queue for most recent symbols
    ''' <summary>
    ''' This always stays in the range 0 - 5 and wraps after 5.
    ''' </summary>
    Private qPointer As Integer = 0                                             'points to the location in the queue to be overwritten
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   AboutToolStripMenuItem_Click
    ' Procedure Purpose:    Shows the project info dialog form.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' Show does not block, so the game stays playable while the dialog is open.
        frmAbout.Show()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   btnExit_Click
    ' Procedure Purpose:    Closes down the game.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   ExitToolStripMenuItem_Click
    ' Procedure Purpose:    Closes down the game.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   btnNewGame_Click
    ' Procedure Purpose:    Prepares the board for a new game. Relies on the option button selected to determine which player
    '                       goes first.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub btnNewGame_Click(sender As Object, e As EventArgs) Handles btnNewGame.Click
        ' rdoOStarts is checked by default, so O starts unless X Starts is chosen.
        If rdoOStarts.Checked Then
            osTurn = True
        Else
            osTurn = False
        End If

        gameOn = True
        prepareGame()
        disableStartControls()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   OStartsToolStripMenuItem_Click
    ' Procedure Purpose:    Prepares the board for a new game with O as the starting player.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub OStartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OStartsToolStripMenuItem.Click
        ' The menu items ignore the option buttons and leave them as they are.
        osTurn = True
        gameOn = True
        prepareGame()
        disableStartControls()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   XStartsToolStripMenuItem_Click
    ' Procedure Purpose:    Prepares the board for a new game with X as the starting player.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub XStartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XStartsToolStripMenuItem.Click
        osTurn = False
        gameOn = True
        prepareGame()
        disableStartControls()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   frmOsAndXs_Load
    ' Procedure Purpose:    Sets the gameOn flag to False and readies the board for the first game.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub frmOsAndXs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gameOn = False
        ' This also clears the placeholder text lblWinner carries from the designer.
        prepareGame()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   prepareGame
    ' Procedure Purpose:    Zeroes out the squares labels, the winner label, the game array and the move queue.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub prepareGame()

        Dim i As Integer

        'zero out the game array and the square location labels
        For i = 0 To 8
            ' The empty string is the empty-square marker that processboard and the win checks
            ' compare against.
            gameBoard(i) = ""
        Next

        lblBox1.Text = ""
        lblBox2.Text = ""
        lblBox3.Text = ""
        lblBox4.Text = ""
        lblBox5.Text = ""
        lblBox6.Text = ""
        lblBox7.Text = ""
        lblBox8.Text = ""
        lblBox9.Text = ""

        lblWinner.Text = ""

        For i = 0 To 5
            ' -1 marks an unused slot, so the first six moves of a game remove nothing.
            q(i) = -1
        Next

        qPointer = 0

    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   lblBox<x>_Click (where x = 1 - 9)
    ' Procedure Purpose:    If the game is on, executes a call to processboard using the square number corresponding to the
    '                       label that was clicked. The Text of the label is set to the returned value.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub lblBox1_Click(sender As Object, e As EventArgs) Handles lblBox1.Click
        ' The nine click handlers differ only in label and index, where the index is the label
        ' number minus one. processboard checks gameOn again, so the check here only skips the
        ' call.
        If gameOn = True Then
            lblBox1.Text = processboard(0)
        End If

    End Sub

    Private Sub lblBox2_Click(sender As Object, e As EventArgs) Handles lblBox2.Click
        If gameOn = True Then
            lblBox2.Text = processboard(1)
        End If

    End Sub

    Private Sub lblBox3_Click(sender As Object, e As EventArgs) Handles lblBox3.Click
        If gameOn = True Then
            lblBox3.Text = processboard(2)
        End If

    End Sub

    Private Sub lblBox4_Click(sender As Object, e As EventArgs) Handles lblBox4.Click
        If gameOn = True Then
            lblBox4.Text = processboard(3)
        End If

    End Sub

    Private Sub lblBox5_Click(sender As Object, e As EventArgs) Handles lblBox5.Click
        If gameOn = True Then
            lblBox5.Text = processboard(4)
        End If

    End Sub

    Private Sub lblBox6_Click(sender As Object, e As EventArgs) Handles lblBox6.Click
        If gameOn = True Then
            lblBox6.Text = processboard(5)
        End If

    End Sub

    Private Sub lblBox7_Click(sender As Object, e As EventArgs) Handles lblBox7.Click
        If gameOn = True Then
            lblBox7.Text = processboard(6)
        End If

    End Sub

    Private Sub lblBox8_Click(sender As Object, e As EventArgs) Handles lblBox8.Click
        If gameOn = True Then
            lblBox8.Text = processboard(7)
        End If

    End Sub

    Private Sub lblBox9_Click(sender As Object, e As EventArgs) Handles lblBox9.Click
        If gameOn = True Then
            lblBox9.Text = processboard(8)
        End If

    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   frmOsAndXs_KeyDown
    ' Procedure Purpose:    Enables the keypad numbers 1 - 9 in the game. Sets the Handled property to True to prevent multiple
    '                       responses to repeated keydown events. 
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub frmOsAndXs_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If gameOn = True Then
            ' Only the numeric keypad keys are mapped; the digit keys above the letters do
            ' nothing. KeyPreview is set on the form, so these keys arrive here even when a button
            ' has focus.
            Select Case e.KeyCode
                Case Keys.NumPad1
                    lblBox1.Text = processboard(0)
                Case Keys.NumPad2
                    lblBox2.Text = processboard(1)
                Case Keys.NumPad3
                    lblBox3.Text = processboard(2)
                Case Keys.NumPad4
                    lblBox4.Text = processboard(3)
                Case Keys.NumPad5
                    lblBox5.Text = processboard(4)
                Case Keys.NumPad6
                    lblBox6.Text = processboard(5)
                Case Keys.NumPad7
                    lblBox7.Text = processboard(6)
                Case Keys.NumPad8
                    lblBox8.Text = processboard(7)
                Case Keys.NumPad9
                    lblBox9.Text = processboard(8)
            End Select
        End If
        ' This is set for every key, not only the keypad ones, and also when no game is on.
        e.Handled = True
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   processboard
    ' Procedure Purpose:    Processes the event of clicking a square by checking to see if the square is empty and, if so, giving
    '                       it a symbol based on which player is up. Changes whose turn it is. Sends the symbol to the array and
    '                       then checks for a winner. Returns the symbol to the label click event to be placed in the label.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Function processboard(ByVal whichSquare As Integer) As Char

        'if the game is on and the selected square is not yet taken, record a move
        If gameOn = True AndAlso gameBoard(whichSquare) = "" Then
            ' The oldest mark must be taken off before the new one is placed and before the win
            ' check, so a line that relied on a vanished mark does not count. Move n removes move
            ' n - 6, which was made by the same player, so each player keeps at most three marks.
            ' For example, after moves on 4, 0, 8, 2, 6 and 1, a seventh move on 3 removes the
            ' first mark on 4.
            doQ(whichSquare)
            If osTurn = True Then
                gameBoard(whichSquare) = "O"
                osTurn = False
            Else
                gameBoard(whichSquare) = "X"
                osTurn = True
            End If
        End If
        ' This also runs when an occupied square is clicked. In that case the board is unchanged
        ' and no line can be complete, because a complete line would already have ended the game.
        determineWinner(gameBoard(whichSquare))
        ' For an occupied square, this returns the existing symbol, so the label is rewritten
        ' unchanged and the turn does not pass.
        Return gameBoard(whichSquare)

    End Function
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:  determineWinner 
    ' Procedure Purpose:    Checks for wins by reading through the rows, columns, and diagonals. Once one is found, calls
    '                       adjustScores with Player O or X as the parameter and ends the game. When the game is over, the
    '                       start controls are enabled again.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub determineWinner(ByVal player As String)

        ' Before this move no line was complete, and removing a mark cannot complete one, so any
        ' full line found below contains the square just played. Its owner is therefore player.
        ' Each check tests a single cell for emptiness; the two equalities make the other two
        ' cells match it.

        'read through the gameboard in search for a win
        If gameBoard(0) = gameBoard(1) AndAlso gameBoard(1) = gameBoard(2) AndAlso gameBoard(1) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(3) = gameBoard(4) AndAlso gameBoard(4) = gameBoard(5) AndAlso gameBoard(3) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(6) = gameBoard(7) AndAlso gameBoard(7) = gameBoard(8) AndAlso gameBoard(6) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(0) = gameBoard(3) AndAlso gameBoard(3) = gameBoard(6) AndAlso gameBoard(0) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(1) = gameBoard(4) AndAlso gameBoard(4) = gameBoard(7) AndAlso gameBoard(1) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(2) = gameBoard(5) AndAlso gameBoard(5) = gameBoard(8) AndAlso gameBoard(2) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(0) = gameBoard(4) AndAlso gameBoard(4) = gameBoard(8) AndAlso gameBoard(0) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        If gameBoard(2) = gameBoard(4) AndAlso gameBoard(4) = gameBoard(6) AndAlso gameBoard(2) <> "" Then
            adjustScores(player)
            gameOn = False
        End If
        ' gameOn can only have become False in the checks above, since processboard calls this
        ' only while the game is on.
        If gameOn = False Then
            enableStartControls()
        End If
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   adjustScores
    ' Procedure Purpose:    Increases the score of the winning player.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub adjustScores(ByVal player As String)

        'increase the score by the winner
        If player = "O" Then
            lblWinner.Text = "O wins!"
            oScore += 1
            ' The Integer score is turned into text by implicit conversion, which compiles only
            ' with Option Strict off.
            lblOScore.Text = oScore
        Else
            ' Any player value other than "O" is scored for X.
            lblWinner.Text = "X wins!"
            xScore += 1
            lblXScore.Text = xScore
        End If

    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   BtnResetScores_Click
    ' Procedure Purpose:    Resets the scores to 0 and resets the corresponsing labels to empty.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub BtnResetScores_Click(sender As Object, e As EventArgs) Handles BtnResetScores.Click
        oScore = 0
        ' The score labels are cleared to blank rather than showing 0, and stay blank until the
        ' next win.
        lblOScore.Text = ""
        xScore = 0
        lblXScore.Text = ""
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   disableStartControls
    ' Procedure Purpose:    Disables the buttons and menu items that can initiate a new game when a game is active.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub disableStartControls()
        ' Exit, About and the option buttons stay enabled during a game. Changing the option
        ' buttons has no effect until the next New Game.
        btnNewGame.Enabled = False
        OStartsToolStripMenuItem.Enabled = False
        XStartsToolStripMenuItem.Enabled = False
        BtnResetScores.Enabled = False
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   enableStartControls
    ' Procedure Purpose:    Enables the buttons and menu items that can initiate a new game so that controls are available
    '                       when a game is not running.
    '
    ' Date  Change
    ' 20 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub enableStartControls()
        btnNewGame.Enabled = True
        OStartsToolStripMenuItem.Enabled = True
        XStartsToolStripMenuItem.Enabled = True
        BtnResetScores.Enabled = True
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   doQ
    ' Procedure Purpose:    Handles the recording of moves with regard to how recently each has been played. If the selected
    '                       entry in the queue is empty (-1), simply assign the square number to that element in the list.
    '                       If it is not empty (a previous move occurred in that location), remove the old symbol and overwrite
    '                       the list element with the new square number. Advance the queue pointer by one, unless we have
    '                       gone beyond the end of the queue, in which case loop back through. 
    '
    ' Date  Change
    ' 27 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub doQ(ByVal square As Integer)

        'enter the current square number into the list, overwriting the previous entry if necessary, then advance the pointer
        If q(qPointer) = -1 Then
            ' The slot is still unused, so nothing has to leave the board yet.
            q(qPointer) = square
            ' After slot 5 the pointer wraps to 0, which then holds the oldest move.
            If qPointer = 5 Then
                qPointer = 0
            Else
                qPointer += 1
            End If
        Else
            ' The slot holds the square played six moves ago, and that square is cleared before
            ' being replaced by the new one.
            removesymbol(q(qPointer))
            q(qPointer) = square
            If qPointer = 5 Then
                qPointer = 0
            Else
                qPointer += 1
            End If
        End If

    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------------------------------------------------
    ' Procedure Name:   removesymbol
    ' Procedure Purpose:    Handles the removing of oldest symbol by resetting the array values and Text properties. 
    '
    ' Date  Change
    ' 27 Mar 2021 Original Code
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub removesymbol(ByVal location As Integer)

        ' Only the values 0 - 8 clear anything. A value of -1 would match no case, but doQ never
        ' passes it here.
        Select Case location
            Case 0
                gameBoard(location) = ""
                lblBox1.Text = ""
            Case 1
                gameBoard(location) = ""
                lblBox2.Text = ""
            Case 2
                gameBoard(location) = ""
                lblBox3.Text = ""
            Case 3
                gameBoard(location) = ""
                lblBox4.Text = ""
            Case 4
                gameBoard(location) = ""
                lblBox5.Text = ""
            Case 5
                gameBoard(location) = ""
                lblBox6.Text = ""
            Case 6
                gameBoard(location) = ""
                lblBox7.Text = ""
            Case 7
                gameBoard(location) = ""
                lblBox8.Text = ""
            Case 8
                gameBoard(location) = ""
                lblBox9.Text = ""
        End Select
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------

End Class
