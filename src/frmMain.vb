''' <summary>
''' Takes user input and convert score to letter grade and vice versa.
''' </summary>
Public Class frmMain

    ''' <summary>
    '''If Radio button is checked, the form will show Letter Grade input. If not, it will disable.
    ''' </summary>
    Private Sub rbtLetterGrade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtLetterGrade.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so only the newly checked
        ' button's handler resets the boxes.
        If rbtLetterGrade.Checked = True Then
            txtScore.Text = ""
            txtLetterGrade.Text = ""
            txtLetterGrade.Enabled = True
            txtScore.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' If checked, the form will show Grade input. If not, it will disable.
    ''' </summary>
    Private Sub rbtScore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtScore.CheckedChanged
        If rbtScore.Checked = True Then
            txtLetterGrade.Text = ""
            txtScore.Text = ""
            txtScore.Enabled = True
            txtLetterGrade.Enabled = False
        End If
    End Sub


    ''' <summary>
    '''Depends on what the radio button value is, the program will convert the user input to the appropriate answer.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Both radio buttons share one group, so the Else branch means score mode.
        If rbtLetterGrade.Checked = True Then
            ' Matching is on the exact text, so lowercase is listed; spaces or extra characters
            ' reach Case Else.
            Select Case txtLetterGrade.Text
                Case "A", "a"
                    txtScore.Text = "90+"
                Case "B", "b"
                    txtScore.Text = "89-80"
                Case "C", "c"
                    txtScore.Text = "79-70"
                Case "D", "d"
                    txtScore.Text = "69-60"
                Case "F", "f"
                    txtScore.Text = "59 or below"
                Case Else
                    MessageBox.Show("Invalid Letter Grade", "Invalid Letter Grade")
            End Select
        Else
            ' Without this guard, the conversion below would throw on text such as "abc".
            If Not IsNumeric(txtScore.Text) Then
                MessageBox.Show("The Score Must Be a Number", "The Score Must Be a Number")
                Return
            End If

            Dim dblScore As Double

            ' Converts the text to Double, so fractional scores are kept.
            dblScore = txtScore.Text

            ' Each band runs up to the next one, so 89.5 gives "B"; 0 and 100 are inclusive, while 101 or -1 shows the range warning.
            If dblScore >= 90 And dblScore <= 100 Then
                txtLetterGrade.Text = "A"
            ElseIf dblScore >= 80 And dblScore < 90 Then
                txtLetterGrade.Text = "B"
            ElseIf dblScore >= 70 And dblScore < 80 Then
                txtLetterGrade.Text = "C"
            ElseIf dblScore >= 60 And dblScore < 70 Then
                txtLetterGrade.Text = "D"
            ElseIf dblScore >= 0 And dblScore < 60 Then
                txtLetterGrade.Text = "F"
            Else
                MessageBox.Show("Number Out of Valid Range", "Number Out of Valid Range")
            End If
        End If
    End Sub
End Class
