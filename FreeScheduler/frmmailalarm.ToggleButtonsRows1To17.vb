Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared Click handler for all seventeen weekday buttons. Button btnYChkN acts only on the
    ''' seven chk boxes whose names end in the same N, so row 1's button never touches the boxes of
    ''' rows 10 to 17. Adding a row needs both a new entry in this Handles list and a matching Case
    ''' below. Either one alone leaves the new button doing nothing.
    ''' </summary>
    Private Sub btnYChk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            btnYChk1.Click, btnYChk2.Click, btnYChk3.Click, btnYChk4.Click, btnYChk5.Click, btnYChk6.Click, btnYChk7.Click, _
            btnYChk8.Click, btnYChk9.Click, btnYChk10.Click, btnYChk11.Click, btnYChk12.Click, btnYChk13.Click, btnYChk14.Click, _
            btnYChk15.Click, btnYChk16.Click, btnYChk17.Click

        ' Dispatch is by the Name string, not by reference, so each Case literal must equal the
        ' button's Name exactly. A renamed button matches no Case, and with no Case Else its click
        ' is silently ignored. The cast assumes every handled sender is a Button. Any other
        ' control type wired here throws InvalidCastException.
        Select Case CType(sender, Button).Name
            ' Select Case tests the literals in order against the whole Name and runs only the
            ' first branch that matches, with no fall-through into the next Case. The comparison
            ' follows the Option Compare setting in force, so under the default binary compare a
            ' Name that differs only in letter case also misses.
            Case "btnYChk1"
                ' Only chk일N decides the direction, so a mixed row follows that one box. If it is
                ' checked, all seven are cleared even when the other six were off. If it is clear,
                ' all seven are set even when the other six were on. After one press the row is
                ' uniform, so later presses alternate between all on and all off.
                If chk일1.Checked = True Then
                    ' Each assignment that changes a box raises that box's CheckedChanged at once.
                    ' Any handler on those events can run up to seven times per press and sees a
                    ' half-updated row until the last line. chk일N changes first, so a handler on
                    ' it still sees the other six in their old state.
                    chk일1.Checked = False
                    ' A box that is already clear keeps its value, so its CheckedChanged does not
                    ' fire. For example, with only chk일1 and chk화1 on, this branch changes exactly
                    ' those two boxes and raises two events, not seven.
                    chk월1.Checked = False
                    chk화1.Checked = False
                    chk수1.Checked = False
                    chk목1.Checked = False
                    chk금1.Checked = False
                    ' chk토1 is the last box written. If it changes here, its CheckedChanged is the
                    ' first event of the press that sees all seven boxes already cleared. If it
                    ' was already off, no event of this press sees the finished row.
                    chk토1.Checked = False
                Else
                    ' This branch runs whenever chk일1.Checked reads False. CheckBox.Checked reads
                    ' True for both the Checked and Indeterminate states, so an Indeterminate
                    ' chk일1 sends the row down the clearing branch above, and only an Unchecked
                    ' one leads here.
                    chk일1.Checked = True
                    chk월1.Checked = True
                    chk화1.Checked = True
                    chk수1.Checked = True
                    chk목1.Checked = True
                    chk금1.Checked = True
                    ' Boxes that were already on raise nothing on this branch, so the number of
                    ' CheckedChanged events per press equals the number of boxes that were off. A
                    ' fully cleared row gives seven events, and a row where only chk일1 was off
                    ' gives one.
                    chk토1.Checked = True
                End If
            ' Rows 2 to 17 repeat row 1 with only the numeric suffix changed. A change to the
            ' toggle rule has to be copied into all seventeen branches, or rows will behave
            ' differently from each other.
            Case "btnYChk2"
                ' Example for row 2, with chk일2 off and chk월2 and chk금2 on. The test fails, so the
                ' Else branch sets all seven. The two boxes that were already on stay quiet, so
                ' five CheckedChanged events fire.
                If chk일2.Checked = True Then
                    chk일2.Checked = False
                    chk월2.Checked = False
                    chk화2.Checked = False
                    chk수2.Checked = False
                    chk목2.Checked = False
                    chk금2.Checked = False
                    chk토2.Checked = False
                Else
                    chk일2.Checked = True
                    chk월2.Checked = True
                    chk화2.Checked = True
                    chk수2.Checked = True
                    chk목2.Checked = True
                    chk금2.Checked = True
                    chk토2.Checked = True
                End If
            ' Nothing in the handler reads e, and the branch is chosen from the sender alone. A
            ' click raised in code, for example through PerformClick on btnYChk3, takes the same
            ' branch as a mouse click.
            Case "btnYChk3"
                If chk일3.Checked = True Then
                    chk일3.Checked = False
                    chk월3.Checked = False
                    chk화3.Checked = False
                    chk수3.Checked = False
                    chk목3.Checked = False
                    chk금3.Checked = False
                    chk토3.Checked = False
                Else
                    chk일3.Checked = True
                    chk월3.Checked = True
                    chk화3.Checked = True
                    chk수3.Checked = True
                    chk목3.Checked = True
                    chk금3.Checked = True
                    chk토3.Checked = True
                End If
            ' These writes take effect even when a box is disabled or has AutoCheck turned off,
            ' because those settings only govern what a user's own click on the box does, not
            ' assignments made in code.
            Case "btnYChk4"
                If chk일4.Checked = True Then
                    chk일4.Checked = False
                    chk월4.Checked = False
                    chk화4.Checked = False
                    chk수4.Checked = False
                    chk목4.Checked = False
                    chk금4.Checked = False
                    chk토4.Checked = False
                Else
                    chk일4.Checked = True
                    chk월4.Checked = True
                    chk화4.Checked = True
                    chk수4.Checked = True
                    chk목4.Checked = True
                    chk금4.Checked = True
                    chk토4.Checked = True
                End If
            ' The If is evaluated once, before any write. So although chk일5 becomes False on the
            ' very first assignment, the remaining six are still cleared in this same pass and the
            ' branch choice cannot flip halfway through.
            Case "btnYChk5"
                If chk일5.Checked = True Then
                    chk일5.Checked = False
                    chk월5.Checked = False
                    chk화5.Checked = False
                    chk수5.Checked = False
                    chk목5.Checked = False
                    chk금5.Checked = False
                    chk토5.Checked = False
                Else
                    chk일5.Checked = True
                    chk월5.Checked = True
                    chk화5.Checked = True
                    chk수5.Checked = True
                    chk목5.Checked = True
                    chk금5.Checked = True
                    chk토5.Checked = True
                End If

            ' Example for row 6, with chk일6 off and the other six on. The Else branch runs, so a
            ' row that looks almost full becomes full rather than empty. Only chk일6 actually
            ' changes, so a single CheckedChanged fires.
            Case "btnYChk6"
                If chk일6.Checked = True Then
                    chk일6.Checked = False
                    chk월6.Checked = False
                    chk화6.Checked = False
                    chk수6.Checked = False
                    chk목6.Checked = False
                    chk금6.Checked = False
                    chk토6.Checked = False
                Else
                    chk일6.Checked = True
                    chk월6.Checked = True
                    chk화6.Checked = True
                    chk수6.Checked = True
                    chk목6.Checked = True
                    chk금6.Checked = True
                    chk토6.Checked = True
                End If
            ' The reverse case, for row 7, has only chk일7 on. The first branch clears the row even
            ' though six of its boxes were already off, and again only one box changes state.
            Case "btnYChk7"
                If chk일7.Checked = True Then
                    chk일7.Checked = False
                    chk월7.Checked = False
                    chk화7.Checked = False
                    chk수7.Checked = False
                    chk목7.Checked = False
                    chk금7.Checked = False
                    chk토7.Checked = False
                Else
                    chk일7.Checked = True
                    chk월7.Checked = True
                    chk화7.Checked = True
                    chk수7.Checked = True
                    chk목7.Checked = True
                    chk금7.Checked = True
                    chk토7.Checked = True
                End If

            ' The handler keeps no state between presses, and each press takes its direction from
            ' chk일8 alone. If the user ticks or unticks chk일8 directly between two presses, the
            ' next press goes the other way from what the previous one would suggest.
            Case "btnYChk8"
                If chk일8.Checked = True Then
                    chk일8.Checked = False
                    chk월8.Checked = False
                    chk화8.Checked = False
                    chk수8.Checked = False
                    chk목8.Checked = False
                    chk금8.Checked = False
                    chk토8.Checked = False
                Else
                    chk일8.Checked = True
                    chk월8.Checked = True
                    chk화8.Checked = True
                    chk수8.Checked = True
                    chk목8.Checked = True
                    chk금8.Checked = True
                    chk토8.Checked = True
                End If

            Case "btnYChk9"
                If chk일9.Checked = True Then
                    chk일9.Checked = False
                    chk월9.Checked = False
                    chk화9.Checked = False
                    chk수9.Checked = False
                    chk목9.Checked = False
                    chk금9.Checked = False
                    chk토9.Checked = False
                Else
                    chk일9.Checked = True
                    chk월9.Checked = True
                    chk화9.Checked = True
                    chk수9.Checked = True
                    chk목9.Checked = True
                    chk금9.Checked = True
                    chk토9.Checked = True
                End If

            ' Because the whole Name is compared, "btnYChk1" never matches btnYChk10 to btnYChk17.
            ' Each two-digit row needs its own literal, and it writes only the controls whose
            ' names end in that full two-digit number.
            Case "btnYChk10"
                If chk일10.Checked = True Then
                    chk일10.Checked = False
                    chk월10.Checked = False
                    chk화10.Checked = False
                    chk수10.Checked = False
                    chk목10.Checked = False
                    chk금10.Checked = False
                    chk토10.Checked = False
                Else
                    chk일10.Checked = True
                    chk월10.Checked = True
                    chk화10.Checked = True
                    chk수10.Checked = True
                    chk목10.Checked = True
                    chk금10.Checked = True
                    chk토10.Checked = True
                End If

            Case "btnYChk11"
                If chk일11.Checked = True Then
                    chk일11.Checked = False
                    chk월11.Checked = False
                    chk화11.Checked = False
                    chk수11.Checked = False
                    chk목11.Checked = False
                    chk금11.Checked = False
                    chk토11.Checked = False
                Else
                    chk일11.Checked = True
                    chk월11.Checked = True
                    chk화11.Checked = True
                    chk수11.Checked = True
                    chk목11.Checked = True
                    chk금11.Checked = True
                    chk토11.Checked = True
                End If

            Case "btnYChk12"
                If chk일12.Checked = True Then
                    chk일12.Checked = False
                    chk월12.Checked = False
                    chk화12.Checked = False
                    chk수12.Checked = False
                    chk목12.Checked = False
                    chk금12.Checked = False
                    chk토12.Checked = False
                Else
                    chk일12.Checked = True
                    chk월12.Checked = True
                    chk화12.Checked = True
                    chk수12.Checked = True
                    chk목12.Checked = True
                    chk금12.Checked = True
                    chk토12.Checked = True
                End If

            ' Trace for row 13, starting with chk일13 on and chk목13 off. Press one clears all
            ' seven. Press two finds chk일13 off and sets all seven. Press three clears them again.
            Case "btnYChk13"
                If chk일13.Checked = True Then
                    chk일13.Checked = False
                    chk월13.Checked = False
                    chk화13.Checked = False
                    chk수13.Checked = False
                    chk목13.Checked = False
                    chk금13.Checked = False
                    chk토13.Checked = False
                Else
                    chk일13.Checked = True
                    chk월13.Checked = True
                    chk화13.Checked = True
                    chk수13.Checked = True
                    chk목13.Checked = True
                    chk금13.Checked = True
                    chk토13.Checked = True
                End If

            Case "btnYChk14"
                If chk일14.Checked = True Then
                    chk일14.Checked = False
                    chk월14.Checked = False
                    chk화14.Checked = False
                    chk수14.Checked = False
                    chk목14.Checked = False
                    chk금14.Checked = False
                    chk토14.Checked = False
                Else
                    chk일14.Checked = True
                    chk월14.Checked = True
                    chk화14.Checked = True
                    chk수14.Checked = True
                    chk목14.Checked = True
                    chk금14.Checked = True
                    chk토14.Checked = True
                End If

            Case "btnYChk15"
                If chk일15.Checked = True Then
                    chk일15.Checked = False
                    chk월15.Checked = False
                    chk화15.Checked = False
                    chk수15.Checked = False
                    chk목15.Checked = False
                    chk금15.Checked = False
                    chk토15.Checked = False
                Else
                    chk일15.Checked = True
                    chk월15.Checked = True
                    chk화15.Checked = True
                    chk수15.Checked = True
                    chk목15.Checked = True
                    chk금15.Checked = True
                    chk토15.Checked = True
                End If

            Case "btnYChk16"
                If chk일16.Checked = True Then
                    chk일16.Checked = False
                    chk월16.Checked = False
                    chk화16.Checked = False
                    chk수16.Checked = False
                    chk목16.Checked = False
                    chk금16.Checked = False
                    chk토16.Checked = False
                Else
                    chk일16.Checked = True
                    chk월16.Checked = True
                    chk화16.Checked = True
                    chk수16.Checked = True
                    chk목16.Checked = True
                    chk금16.Checked = True
                    chk토16.Checked = True
                End If

            ' Each branch names its own controls directly, with no loop or lookup. So a row 18
            ' would need its own Case, its own seven chk controls ending in 18, and its own
            ' Handles entry.
            Case "btnYChk17"
                If chk일17.Checked = True Then
                    chk일17.Checked = False
                    chk월17.Checked = False
                    chk화17.Checked = False
                    chk수17.Checked = False
                    chk목17.Checked = False
                    chk금17.Checked = False
                    chk토17.Checked = False
                Else
                    chk일17.Checked = True
                    chk월17.Checked = True
                    chk화17.Checked = True
                    chk수17.Checked = True
                    chk목17.Checked = True
                    chk금17.Checked = True
                    chk토17.Checked = True
                End If


        End Select

    End Sub


    ''' <summary>
    ''' Shared Click handler for all seventeen time-slot buttons. Button btnDChkN acts only on the
    ''' five pickers dtp시간aN through dtp시간eN of the same row. As with the weekday buttons, a new row
    ''' needs both a Handles entry here and a matching Case.
    ''' </summary>
    Private Sub btnDChk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            btnDChk1.Click, btnDChk2.Click, btnDChk3.Click, btnDChk4.Click, btnDChk5.Click, btnDChk6.Click, btnDChk7.Click, _
            btnDChk8.Click, btnDChk9.Click, btnDChk10.Click, btnDChk11.Click, btnDChk12.Click, btnDChk13.Click, btnDChk14.Click, _
            btnDChk15.Click, btnDChk16.Click, btnDChk17.Click
        ' Same Name-string dispatch as the weekday handler. A button whose Name matches no Case
        ' does nothing, and a non-Button sender throws InvalidCastException.
        Select Case CType(sender, Button).Name
            ' The Select Case rules are the same as in the weekday handler: the first matching
            ' literal runs, and "btnDChk1" does not match btnDChk10 to btnDChk17. Only the five
            ' pickers whose names end in 1 are written.
            Case "btnDChk1"
                ' Only dtp시간aN decides the direction. A row with slot a on is switched entirely
                ' off, whatever slots b to e hold, and a row with slot a off is switched entirely
                ' on. After one press the five slots agree, so later presses alternate between all
                ' on and all off.
                If dtp시간a1.Checked = True Then
                    ' DateTimePicker.Checked sets only the tick in each picker's own check box.
                    ' Value is not assigned anywhere in this handler, so switching a slot back on
                    ' shows whatever time the picker already held.
                    dtp시간a1.Checked = False
                    dtp시간b1.Checked = False
                    dtp시간c1.Checked = False
                    dtp시간d1.Checked = False
                    dtp시간e1.Checked = False
                Else
                    ' Example for row 1, with dtp시간a1 off and dtp시간c1 on. The test fails, so all
                    ' five slots a to e are set on, including c, whose assignment leaves it as it
                    ' was.
                    dtp시간a1.Checked = True
                    dtp시간b1.Checked = True
                    dtp시간c1.Checked = True
                    dtp시간d1.Checked = True
                    dtp시간e1.Checked = True
                End If
            ' Rows 2 to 17 repeat row 1 with only the suffix changed. Any change to the rule must
            ' be made in all seventeen branches to keep the rows consistent.
            Case "btnDChk2"
                ' Example for row 2, with dtp시간a2 on and slots b to e off. The first branch clears
                ' the whole row, so the only visible change is slot a going off.
                If dtp시간a2.Checked = True Then
                    dtp시간a2.Checked = False
                    dtp시간b2.Checked = False
                    dtp시간c2.Checked = False
                    dtp시간d2.Checked = False
                    dtp시간e2.Checked = False
                Else
                    dtp시간a2.Checked = True
                    dtp시간b2.Checked = True
                    dtp시간c2.Checked = True
                    dtp시간d2.Checked = True
                    dtp시간e2.Checked = True
                End If
            Case "btnDChk3"
                If dtp시간a3.Checked = True Then
                    dtp시간a3.Checked = False
                    dtp시간b3.Checked = False
                    dtp시간c3.Checked = False
                    dtp시간d3.Checked = False
                    dtp시간e3.Checked = False
                Else
                    dtp시간a3.Checked = True
                    dtp시간b3.Checked = True
                    dtp시간c3.Checked = True
                    dtp시간d3.Checked = True
                    dtp시간e3.Checked = True
                End If
            ' These branches read and write only dtp pickers. The chk boxes of the same row are
            ' neither consulted nor changed, so a row's weekday boxes and time slots can end in
            ' any combination.
            Case "btnDChk4"
                If dtp시간a4.Checked = True Then
                    dtp시간a4.Checked = False
                    dtp시간b4.Checked = False
                    dtp시간c4.Checked = False
                    dtp시간d4.Checked = False
                    dtp시간e4.Checked = False
                Else
                    dtp시간a4.Checked = True
                    dtp시간b4.Checked = True
                    dtp시간c4.Checked = True
                    dtp시간d4.Checked = True
                    dtp시간e4.Checked = True
                End If
            Case "btnDChk5"
                If dtp시간a5.Checked = True Then
                    dtp시간a5.Checked = False
                    dtp시간b5.Checked = False
                    dtp시간c5.Checked = False
                    dtp시간d5.Checked = False
                    dtp시간e5.Checked = False
                Else
                    dtp시간a5.Checked = True
                    dtp시간b5.Checked = True
                    dtp시간c5.Checked = True
                    dtp시간d5.Checked = True
                    dtp시간e5.Checked = True
                End If
            Case "btnDChk6"
                If dtp시간a6.Checked = True Then
                    dtp시간a6.Checked = False
                    dtp시간b6.Checked = False
                    dtp시간c6.Checked = False
                    dtp시간d6.Checked = False
                    dtp시간e6.Checked = False
                Else
                    dtp시간a6.Checked = True
                    dtp시간b6.Checked = True
                    dtp시간c6.Checked = True
                    dtp시간d6.Checked = True
                    dtp시간e6.Checked = True
                End If
            ' As in the weekday rows, the test on dtp시간a7 is made once before any write. Clearing
            ' slot a first does not stop slots b to e from being cleared in the same pass.
            Case "btnDChk7"
                If dtp시간a7.Checked = True Then
                    dtp시간a7.Checked = False
                    dtp시간b7.Checked = False
                    dtp시간c7.Checked = False
                    dtp시간d7.Checked = False
                    dtp시간e7.Checked = False
                Else
                    dtp시간a7.Checked = True
                    dtp시간b7.Checked = True
                    dtp시간c7.Checked = True
                    dtp시간d7.Checked = True
                    dtp시간e7.Checked = True
                End If
            Case "btnDChk8"
                If dtp시간a8.Checked = True Then
                    dtp시간a8.Checked = False
                    dtp시간b8.Checked = False
                    dtp시간c8.Checked = False
                    dtp시간d8.Checked = False
                    dtp시간e8.Checked = False
                Else
                    dtp시간a8.Checked = True
                    dtp시간b8.Checked = True
                    dtp시간c8.Checked = True
                    dtp시간d8.Checked = True
                    dtp시간e8.Checked = True
                End If
            Case "btnDChk9"
                If dtp시간a9.Checked = True Then
                    dtp시간a9.Checked = False
                    dtp시간b9.Checked = False
                    dtp시간c9.Checked = False
                    dtp시간d9.Checked = False
                    dtp시간e9.Checked = False
                Else
                    dtp시간a9.Checked = True
                    dtp시간b9.Checked = True
                    dtp시간c9.Checked = True
                    dtp시간d9.Checked = True
                    dtp시간e9.Checked = True
                End If
            ' Two-digit rows start here. Each one needs its own full literal, because a
            ' whole-string comparison never lets "btnDChk1" stand in for btnDChk10.
            Case "btnDChk10"
                If dtp시간a10.Checked = True Then
                    dtp시간a10.Checked = False
                    dtp시간b10.Checked = False
                    dtp시간c10.Checked = False
                    dtp시간d10.Checked = False
                    dtp시간e10.Checked = False
                Else
                    dtp시간a10.Checked = True
                    dtp시간b10.Checked = True
                    dtp시간c10.Checked = True
                    dtp시간d10.Checked = True
                    dtp시간e10.Checked = True
                End If
            Case "btnDChk11"
                If dtp시간a11.Checked = True Then
                    dtp시간a11.Checked = False
                    dtp시간b11.Checked = False
                    dtp시간c11.Checked = False
                    dtp시간d11.Checked = False
                    dtp시간e11.Checked = False
                Else
                    dtp시간a11.Checked = True
                    dtp시간b11.Checked = True
                    dtp시간c11.Checked = True
                    dtp시간d11.Checked = True
                    dtp시간e11.Checked = True
                End If
            Case "btnDChk12"
                If dtp시간a12.Checked = True Then
                    dtp시간a12.Checked = False
                    dtp시간b12.Checked = False
                    dtp시간c12.Checked = False
                    dtp시간d12.Checked = False
                    dtp시간e12.Checked = False
                Else
                    dtp시간a12.Checked = True
                    dtp시간b12.Checked = True
                    dtp시간c12.Checked = True
                    dtp시간d12.Checked = True
                    dtp시간e12.Checked = True
                End If
            Case "btnDChk13"
                If dtp시간a13.Checked = True Then
                    dtp시간a13.Checked = False
                    dtp시간b13.Checked = False
                    dtp시간c13.Checked = False
                    dtp시간d13.Checked = False
                    dtp시간e13.Checked = False
                Else
                    dtp시간a13.Checked = True
                    dtp시간b13.Checked = True
                    dtp시간c13.Checked = True
                    dtp시간d13.Checked = True
                    dtp시간e13.Checked = True
                End If
            ' The handler keeps no state between presses. If the user unticks dtp시간a14 directly,
            ' the next press on btnDChk14 switches the row on, even if the previous press had also
            ' switched it on.
            Case "btnDChk14"
                If dtp시간a14.Checked = True Then
                    dtp시간a14.Checked = False
                    dtp시간b14.Checked = False
                    dtp시간c14.Checked = False
                    dtp시간d14.Checked = False
                    dtp시간e14.Checked = False
                Else
                    dtp시간a14.Checked = True
                    dtp시간b14.Checked = True
                    dtp시간c14.Checked = True
                    dtp시간d14.Checked = True
                    dtp시간e14.Checked = True
                End If
            Case "btnDChk15"
                If dtp시간a15.Checked = True Then
                    dtp시간a15.Checked = False
                    dtp시간b15.Checked = False
                    dtp시간c15.Checked = False
                    dtp시간d15.Checked = False
                    dtp시간e15.Checked = False
                Else
                    dtp시간a15.Checked = True
                    dtp시간b15.Checked = True
                    dtp시간c15.Checked = True
                    dtp시간d15.Checked = True
                    dtp시간e15.Checked = True
                End If
            Case "btnDChk16"
                If dtp시간a16.Checked = True Then
                    dtp시간a16.Checked = False
                    dtp시간b16.Checked = False
                    dtp시간c16.Checked = False
                    dtp시간d16.Checked = False
                    dtp시간e16.Checked = False
                Else
                    dtp시간a16.Checked = True
                    dtp시간b16.Checked = True
                    dtp시간c16.Checked = True
                    dtp시간d16.Checked = True
                    dtp시간e16.Checked = True
                End If
            ' btnDChk17 is the last recognised Name in this handler, matching the seventeenth row
            ' of pickers. A higher row needs its own five pickers, its own Handles entry and its
            ' own Case here.
            Case "btnDChk17"
                If dtp시간a17.Checked = True Then
                    dtp시간a17.Checked = False
                    dtp시간b17.Checked = False
                    dtp시간c17.Checked = False
                    dtp시간d17.Checked = False
                    dtp시간e17.Checked = False
                Else
                    dtp시간a17.Checked = True
                    dtp시간b17.Checked = True
                    dtp시간c17.Checked = True
                    dtp시간d17.Checked = True
                    dtp시간e17.Checked = True
                End If
        End Select
    End Sub
End Class
