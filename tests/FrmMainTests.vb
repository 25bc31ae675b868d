<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmMain as the program builds it: the form is shown, its boxes and radio buttons are set, and OK is pressed.
''' </summary>
Public Class FrmMainTests

    ''' <summary>
    ''' Presses OK; closes any message box that it shows and returns its caption, which the program sets to the message.
    ''' </summary>
    Private Shared Function ClickOK(ByVal form As frmMain) As String
        ' Stays Nothing unless another form opens during the click, so a Nothing result means no
        ' message was shown.
        Dim shown As String = Nothing
        ' PerformClick blocks while a modal box is up, but that box runs its own message loop, so
        ' this timer's Tick still fires and can find and close it.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms
                                           If open IsNot form Then
                                               ' The timer is stopped before closing the box so a
                                               ' later Tick cannot catch and close a second form.
                                               timer.Stop()
                                               shown = open.Text
                                               open.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            ' The timer must start before the click, because the click does not return until the
            ' box is closed.
            timer.Start()
            form.btnOK.PerformClick()
        End Using
        Return shown
    End Function

    ''' <summary>
    ''' Without scoreMode the form is left in its starting letter-grade mode and only txtLetterGrade
    ''' is filled.
    ''' </summary>
    Private Shared Function ShowForm(ByVal scoreMode As Boolean, ByVal input As String) As frmMain
        Dim form As New frmMain()
        form.Show()
        If scoreMode Then
            ' The radio button is checked before the text is set, because checking it empties both
            ' boxes.
            form.rbtScore.Checked = True
            form.txtScore.Text = input
        Else
            form.txtLetterGrade.Text = input
        End If
        Return form
    End Function

    <Fact>
    Public Sub StartOpensMainWindowInLetterGradeMode()
        ' Read while the program runs, asserted after it ends: an assertion inside its message loop would not reach xunit.
        Dim seen As String = Nothing
        ' Idle fires once the program's message loop is waiting, after the main form is up.
        ' Closing that form lets the program end, and the Nothing check makes the reading happen
        ' only once.
        Dim onIdle As EventHandler = Sub()
                                         If seen Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                             Dim opened = TryCast(Application.OpenForms(0), frmMain)
                                             ' The fields give Text, letter-grade checked, letter
                                             ' box enabled and score box enabled, as "Select Case
                                             ' Example|True|True|False".
                                             seen = If(opened Is Nothing, "another form", String.Join("|", opened.Text,
                                                 opened.rbtLetterGrade.Checked, opened.txtLetterGrade.Enabled, opened.txtScore.Enabled))
                                             Application.OpenForms(0).Close()
                                         End If
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            ' This runs the program's own entry point with no arguments and returns only after its
            ' message loop ends.
            GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Finally
            ' The handler is removed so Idle events in later tests do not run it.
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.Equal("Select Case Example|True|True|False", seen)
    End Sub

    <Fact>
    Public Sub ChoosingInputMethodEmptiesBoxesAndSwapsWhichIsEnabled()
        ' The form starts in letter mode holding "B", then both boxes are filled before each
        ' switch so the test can check that both are emptied.
        Using form = ShowForm(False, "B")
            form.txtScore.Text = "89-80"
            form.rbtScore.Checked = True
            Assert.Equal("", form.txtLetterGrade.Text)
            Assert.Equal("", form.txtScore.Text)
            Assert.True(form.txtScore.Enabled)
            Assert.False(form.txtLetterGrade.Enabled)

            form.txtScore.Text = "85"
            form.txtLetterGrade.Text = "B"
            form.rbtLetterGrade.Checked = True
            Assert.Equal("", form.txtLetterGrade.Text)
            Assert.Equal("", form.txtScore.Text)
            Assert.True(form.txtLetterGrade.Enabled)
            Assert.False(form.txtScore.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Lower-case "b" and "d" cases show that letters are matched without regard to case.
    ''' </summary>
    <Theory>
    <InlineData("A", "90+")>
    <InlineData("b", "89-80")>
    <InlineData("C", "79-70")>
    <InlineData("d", "69-60")>
    <InlineData("F", "59 or below")>
    Public Sub LetterGradeGivesScoreRange(ByVal letter As String, ByVal range As String)
        Using form = ShowForm(False, letter)
            Assert.Null(ClickOK(form))
            Assert.Equal(range, form.txtScore.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The pair 90 to A and 89.5 to B shows that 90 is the lowest A and that decimal scores are
    ''' accepted.
    ''' </summary>
    <Theory>
    <InlineData("100", "A")>
    <InlineData("90", "A")>
    <InlineData("89", "B")>
    <InlineData("89.5", "B")>
    <InlineData("75", "C")>
    <InlineData("65", "D")>
    <InlineData("0", "F")>
    Public Sub ScoreGivesLetterGradeWithInclusiveBounds(ByVal score As String, ByVal letter As String)
        Using form = ShowForm(True, score)
            Assert.Null(ClickOK(form))
            Assert.Equal(letter, form.txtLetterGrade.Text)
        End Using
    End Sub

    ''' <summary>
    ''' "A " fails because of its trailing space, an empty score fails as not a number, and 101 and
    ''' -1 fall outside 0 to 100.
    ''' </summary>
    <Theory>
    <InlineData(False, "A ", "Invalid Letter Grade")>
    <InlineData(False, "", "Invalid Letter Grade")>
    <InlineData(True, "abc", "The Score Must Be a Number")>
    <InlineData(True, "", "The Score Must Be a Number")>
    <InlineData(True, "101", "Number Out of Valid Range")>
    <InlineData(True, "-1", "Number Out of Valid Range")>
    Public Sub InvalidInputShowsMessageAndGivesNoResult(ByVal scoreMode As Boolean, ByVal input As String, ByVal message As String)
        Using form = ShowForm(scoreMode, input)
            Assert.Equal(message, ClickOK(form))
            ' The box the mode would write to stays empty when the input is rejected.
            Assert.Equal("", If(scoreMode, form.txtLetterGrade.Text, form.txtScore.Text))
        End Using
    End Sub
End Class
