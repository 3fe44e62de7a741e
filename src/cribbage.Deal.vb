' Deals a new cribbage hand of thirteen card strings into cardtxt and their counting values into
' cardvalue: indexes 1 to 6 are the player's cards, 7 to 12 the computer's, and 13 is left over.
' The cards come from one of three places: the replay history in prevcardtxt, a line read from
' sr_dupl, or a fresh random draw. Only the random draw sorts each six-card hand by rank. Every
' path then stores the deal in the history, shows the player's cards and hands the computer's six
' to discardCards. It finally keeps only the four computer cards that did not go to crib(3) and
' crib(4).
Option Explicit On
Option Strict Off
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    Public Sub DealCards()
        Dim ncard, matches As Integer
        Dim cardcount As Integer
        Dim cardstr As String
        Dim seqval1, seqval2 As Object
        Dim txtval1 As Object

        mnuNewGame.Enabled = True
        mnuChooseHand.Enabled = True
        btnDiscard.Visible = True
        btnDiscard.Enabled = False

        ' The Static arrays keep their contents between calls, but each deal overwrites slots 1 to
        ' 13 of randomnumber before reading them.
        Static randomnumber(13) As Single
        Static seqval(6) As Object
        Static seqtxt(6) As Object
        Dim rank As Integer
        Dim startPos As Object
        Dim endPos As Integer
        Static sortval(12) As Object
        Dim j As Object
        Dim Position, i As Integer
        For ncard = 0 To 5
            ' Blank tags let the display loop notice a card image that displayCard did not set.
            picPlayerHand(ncard).Tag = ""
        Next
        For ncard = 0 To 4
            crib(ncard) = ""
        Next
        score = 0
        CribCount = 0
        playcount = 0
        playercount = 0
        computercount = 0
        totalcomputercount = 0
        TotalPlayerCount = 0
        For ncard = 0 To 13
            cardtxt(ncard) = ""
        Next
        'new deal!
        Dim readstr As Object
        Dim workstr As Object
        Dim handtxt As Object
        Dim numcards As Integer
        Dim pos As Integer
        readstr = ""
        workstr = ""
        numcards = 1

        If mnuReplay.Checked = True Then
            mnuReplay.Checked = False
            writetolog("Previous hand replayed")
            For ncard = 1 To 13
                ' Reads history row prevcardcount - 2, and rebuilds each card's value from its
                ' text.
                cardtxt(ncard) = prevcardtxt(prevcardcount - 2, ncard)
                cardvalue(ncard) = Get15sValue(cardtxt(ncard))
            Next
            GoTo displayhands
        End If
        If mnuDuplicate.Checked = True Then
            readstr = sr_dupl.ReadLine()
            ' Each card ends at a space, so "5H KD " yields the two cards "5H" and "KD", stored
            ' from index 1 upward.
            For pos = 1 To Len(readstr)
                If Mid(readstr, pos, 1) = " " Then
                    cardtxt(numcards) = workstr
                    cardvalue(numcards) = Get15sValue(workstr)
                    workstr = ""
                    numcards = numcards + 1
                Else
                    workstr = workstr & Mid(readstr, pos, 1)
                End If
            Next
        Else
            Randomize()
            For cardcount = 1 To 13
                ' Each draw is 1 to 52. The loop redraws until the new number matches only itself
                ' among slots 1 to cardcount, so all thirteen cards are distinct.
                randomnumber(cardcount) = Int(Rnd() * 52) + 1
                matches = 0
                Do Until matches = 1
                    matches = 0
                    For ncard = 1 To cardcount
                        If randomnumber(cardcount) = randomnumber(ncard) Then
                            matches = matches + 1
                        End If
                    Next
                    If matches > 1 Then
                        randomnumber(cardcount) = Int(Rnd() * 52) + 1
                    End If
                Loop
                If cardcount < 7 Then
                    seqval(cardcount) = randomnumber(cardcount)
                Else
                    If cardcount < 13 Then
                        seqtxt(cardcount - 6) = randomnumber(cardcount)
                    End If
                End If
            Next
            'BuildHand:
            For ncard = 1 To 13
                cardstr = ""
                ' Within each block of 13 the rank is the offset into the block, and the suit is
                ' the block: spades 1-13, hearts 14-26, clubs 27-39, diamonds 40-52. For example,
                ' 29 falls in 27 to 36, so it becomes rank 3 and then "3C". An ace comes out as
                ' "1", not "A".
                Select Case randomnumber(ncard)
                    Case 1 To 10
                        cardstr = Str(randomnumber(ncard))
                    Case 14 To 23
                        rank = randomnumber(ncard) - 13
                        cardstr = Str(rank)
                    Case 27 To 36
                        rank = randomnumber(ncard) - 26
                        cardstr = Str(rank)
                    Case 40 To 49
                        rank = randomnumber(ncard) - 39
                        cardstr = Str(rank)
                    Case 11, 24, 37, 50
                        cardstr = "J"
                    Case 12, 25, 38, 51
                        cardstr = "Q"
                    Case 13, 26, 39, 52
                        cardstr = "K"
                End Select
                ' Str puts a leading space before positive numbers, so " 3" is trimmed to "3".
                If Strings.Left(cardstr, 1) = " " Then
                    cardstr = Mid(cardstr, 2, Len(cardstr) - 1)
                End If
                Select Case cardstr
                    ' Tens and face cards count 10. Other ranks count their number, and that
                    ' string must be numeric for CInt.
                    Case "10", "J", "Q", "K"
                        cardvalue(ncard) = 10
                    Case Else
                        cardvalue(ncard) = CInt(cardstr)
                End Select
                Select Case randomnumber(ncard)
                    Case 1 To 13
                        cardstr = cardstr & "S"
                    Case 14 To 26
                        cardstr = cardstr & "H"
                    Case 27 To 39
                        cardstr = cardstr & "C"
                    Case 40 To 52
                        cardstr = cardstr & "D"
                End Select
                cardtxt(ncard) = cardstr
            Next

            ' The two passes sort the player's cards 1-6 and then the computer's cards 7-12
            ' separately. Card 13 stays unsorted.
            For j = 1 To 2
                If j = 1 Then
                    startPos = 1
                    endPos = 6
                Else
                    startPos = 7
                    endPos = 12
                End If
                For Position = startPos To endPos
                    txtval1 = cardtxt(Position)
                    sortval(Position) = getSeqValue(txtval1)

                Next
                For Position = startPos To endPos
                    ' Bubble sort by getSeqValue. The text and the value are swapped together so
                    ' cardvalue(i) always stays matched with cardtxt(i).
                    For i = startPos To endPos - 1
                        If sortval(i) > sortval(i + 1) Then
                            seqval1 = sortval(i)
                            txtval1 = cardtxt(i)
                            sortval(i) = sortval(i + 1)
                            sortval(i + 1) = seqval1
                            cardtxt(i) = cardtxt(i + 1)
                            cardtxt(i + 1) = txtval1
                            seqval2 = cardvalue(i)
                            cardvalue(i) = cardvalue(i + 1)
                            cardvalue(i + 1) = seqval2
                        End If
                    Next i
                Next Position
            Next j

        End If

displayhands:
        ' Slots 0 to 13 go into history row prevcardcount before the counter advances. This is the
        ' row a later replay reads back through prevcardcount - 2.
        For ncard = 0 To 13
            prevcardtxt(prevcardcount, ncard) = cardtxt(ncard)
        Next
        prevcardcount = prevcardcount + 1

        handtxt = "Your Hand"
        For ncard = 1 To 6
            txtval1 = cardtxt(ncard)
            handtxt = handtxt & " " & cardtxt(ncard)
            displayCard(picPlayerHand(ncard - 1), txtval1)
            picPlayerHand(ncard - 1).Visible = True
            ' An empty tag after displayCard stops the program on a card whose image was not
            ' found.
            If picPlayerHand(ncard - 1).Tag = "" Then
                MsgBox("Picture not found" & txtval1)
                Stop
            End If
            picComputersHand(ncard - 1).Visible = True
        Next
        writetolog("   ")
        writetolog("New Hand Dealt")
        writetolog(handtxt)

        handtxt = "Computer's Hand"
        For ncard = 7 To 12
            cCardtxt(ncard - 7) = cardtxt(ncard)
            cCardValue(ncard - 7) = cardvalue(ncard)
            handtxt = handtxt & " " & cardtxt(ncard)
        Next
        writetolog(handtxt)

        ' After this call, the code below takes crib(3) and crib(4) as the computer's two
        ' discards.
        discardCards("Computer")

        cardcount = 0
        ' Moves every computer card that matches neither discard to the front, so positions 0 to 3
        ' hold the kept hand. Slots 4 and 5 are then blanked.
        For ncard = 0 To 5
            If cCardtxt(ncard) = crib(3) Or cCardtxt(ncard) = crib(4) Then
            Else
                cCardtxt(cardcount) = cCardtxt(ncard)
                cCardValue(cardcount) = cCardValue(ncard)
                cardcount = cardcount + 1
            End If
        Next
        cardcount = 0
        cCardtxt(4) = ""
        cCardtxt(5) = ""
        picCrib.Visible = True

        lblPlayerMsg.Text = "Choose 2 cards for the crib"
    End Sub
    ''' <summary>
    ''' Gives a card's rank for ordering: "10" counts as 10, J, Q and K as 11 to 13, and A as 1. Any
    ''' other card uses Val of its first character, so "7H" gives 7 and an unrecognised character
    ''' gives 0.
    ''' </summary>
    Function getSeqValue(ByVal gtcardtxt) As Integer
        Dim cardval As Object
        cardval = gtcardtxt
        If Strings.Left(cardval, 2) = "10" Then
            getSeqValue = 10
        Else
            cardval = Mid(cardval, 1, 1)
            Select Case cardval
                Case "J"
                    getSeqValue = 11
                Case "Q"
                    getSeqValue = 12
                Case "K"
                    getSeqValue = 13
                Case "A"
                    getSeqValue = 1
                Case Else
                    getSeqValue = Val(cardval)
            End Select
        End If
    End Function
End Class
