Option Explicit On
Public Class Small_PENIS

    ' stores text shown on form
    Private ReadOnly doYou As String = "Do You Have A Small Penis?"
    Private ReadOnly youHave As String = "YOU HAVE A SMALL PENIS!"

    ' stores number of times to shake window
    Private ShakeCount As Integer

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' shake the window when the user presses yes
        Dim tappingSound As System.Media.SystemSound = System.Media.SystemSounds.Hand
        Label1.Text = youHave
        ' The loop below blocks the UI thread until it ends, so the label is repainted here or the
        ' new text would not show during the shake.
        Label1.Refresh()

        ' The label already changed above, so a "No" click (e.g. from the keyboard) leaves the
        ' answer text showing with no shake.
        If Button1.Text = "Yes" Then
            ' shake the form 5000 times
            ShakeCount = 0
            Do Until ShakeCount = 5000
                Left = Left - 8 ' shake the form to the left
                ' Each shake nets zero movement, so the form ends where it started.
                Left = Left + 8 ' then back to the right
                ' make sound every 700 shakes
                If ShakeCount Mod 700 = 0 Then
                    tappingSound.Play()
                End If
                ShakeCount += 1
            Loop

            Label1.Text = doYou
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' shake the window when the user presses yes
        Dim tappingSound As System.Media.SystemSound = System.Media.SystemSounds.Hand
        Label1.Text = youHave
        Label1.Refresh()

        If Button2.Text = "Yes" Then
            ' shake the form 5000 times
            ShakeCount = 0
            Do Until ShakeCount = 5000
                Left = Left - 8 ' shake the form to the left
                Left = Left + 8 ' then back to the right
                ' make sound every 700 shakes
                If ShakeCount Mod 700 = 0 Then
                    tappingSound.Play()
                End If
                ShakeCount += 1
            Loop

            Label1.Text = doYou
        End If
    End Sub

    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles Button1.MouseEnter
        ' Only the button labelled "No" swaps, so entering "Yes" leaves both buttons as they are.
        If Button1.Text = "No" Then
            Dim tempText As String = Button1.Text
            Dim tempColor As Color = Button1.BackColor

            Button1.Text = Button2.Text
            Button1.BackColor = Button2.BackColor

            Button2.Text = tempText
            Button2.BackColor = tempColor
        End If
    End Sub

    Private Sub Button2_MouseEnter(sender As Object, e As EventArgs) Handles Button2.MouseEnter
        If Button2.Text = "No" Then
            Dim tempText As String = Button2.Text
            Dim tempColor As Color = Button2.BackColor

            Button2.Text = Button1.Text
            Button2.BackColor = Button1.BackColor

            Button1.Text = tempText
            Button1.BackColor = tempColor
        End If
    End Sub

End Class
