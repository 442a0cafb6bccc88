''' <summary>
''' xUnit tests for a Windows Forms question window whose two answer buttons react to the mouse and
''' to clicks. Helpers fake mouse entry through reflection and click a button while recording every
''' window move. The tests check the startup window, the swapping of the button texts and colours
''' when the "No" button is approached, and the two click behaviours. The "Yes" click shakes the
''' window and then restores it, and the "No" click answers at once.
''' </summary>
Public Class SmallPenisTests

    Private Const DoYou As String = "Do You Have A Small Penis?"
    Private Const YouHave As String = "YOU HAVE A SMALL PENIS!"

    Private Shared Sub MouseEnter(button As Button)
        ' OnMouseEnter is protected on Control, so it is invoked through reflection to raise the
        ' button's MouseEnter handlers without a real pointer.
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ' Clicks the button and returns the texts the label showed while the window moved, and how far left it went.
    Private Shared Function Click(form As Small_PENIS, button As Button, ByRef moves As Integer, ByRef leftmost As Integer) As String
        Dim shown As String = ""
        Dim count As Integer = 0
        ' Seeded with the starting Left, so a click with no moves reports the starting position as
        ' the leftmost.
        Dim least As Integer = form.Left
        Dim handler As EventHandler = Sub()
                                          count += 1
                                          least = Math.Min(least, form.Left)
                                          ' Each distinct label text is appended once, so a label
                                          ' that stays steady during shaking yields exactly that
                                          ' one text.
                                          If Not shown.Contains(form.Label1.Text) Then shown &= form.Label1.Text
                                      End Sub
        AddHandler form.Move, handler
        ' PerformClick runs the click handler synchronously, so every move is recorded before the
        ' handler is removed.
        button.PerformClick()
        RemoveHandler form.Move, handler
        moves = count
        leftmost = least
        Return shown
    End Function

    <Fact>
    Public Sub StartOpensTheQuestion()
        Dim app As New My.MyApplication()
        Dim opened As Form = Nothing
        Dim question As String = Nothing
        ' Idle fires once the message loop runs with the startup window shown; closing that window
        ' here lets Run return instead of blocking the test.
        Dim idle As EventHandler = Sub()
                                       opened = Application.OpenForms(0)
                                       question = CType(opened, Small_PENIS).Label1.Text
                                       opened.Close()
                                   End Sub
        AddHandler Application.Idle, idle
        Try
            app.Run({})
        Finally
            RemoveHandler Application.Idle, idle
        End Try
        Assert.IsType(Of Small_PENIS)(opened)
        ' The caption and the label text differ in letter case, so each is checked against its own
        ' string.
        Assert.Equal("Do You Have a Small PENIS?", opened.Text)
        Assert.True(opened.TopMost)
        Assert.Equal("Do You Have A Small PENIS?", question)
    End Sub

    <Fact>
    Public Sub NoDodgesTheMouseAndYesStays()
        Using form As New Small_PENIS()
            form.Show()
            MouseEnter(form.Button1)
            Assert.Equal({"Yes", "No"}, {form.Button1.Text, form.Button2.Text})
            MouseEnter(form.Button2)
            ' Entering the button that shows "No" swaps both texts and both colours, while
            ' entering the "Yes" button changes nothing.
            Assert.Equal({"No", "Yes"}, {form.Button1.Text, form.Button2.Text})
            Assert.Equal(Color.FromArgb(255, 128, 255), form.Button1.BackColor)
            Assert.Equal(Color.Red, form.Button2.BackColor)
            MouseEnter(form.Button2)
            Assert.Equal("Yes", form.Button2.Text)
            MouseEnter(form.Button1)
            Assert.Equal({"Yes", "No"}, {form.Button1.Text, form.Button2.Text})
            Assert.Equal(Color.Red, form.Button1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub YesShakesTheWindowBackToWhereItWas()
        Using form As New Small_PENIS()
            form.Show()
            Dim start As Point = form.Location
            Dim moves, leftmost As Integer
            Assert.Equal(YouHave, Click(form, form.Button1, moves, leftmost))
            Assert.Equal(10000, moves)
            ' With a start X of 100, the window must reach 92 at its leftmost.
            Assert.Equal(start.X - 8, leftmost)
            Assert.Equal(start, form.Location)
            Assert.Equal(DoYou, form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoAnswersWithoutShaking()
        Using form As New Small_PENIS()
            form.Show()
            Dim moves, leftmost As Integer
            Click(form, form.Button2, moves, leftmost)
            Assert.Equal(0, moves)
            Assert.Equal(YouHave, form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AfterADodgeYesAndNoFollowTheirTexts()
        Using form As New Small_PENIS()
            form.Show()
            ' After this dodge, Button1 shows "No", so it answers without shaking, and Button2 now
            ' shakes.
            MouseEnter(form.Button2)
            Dim moves, leftmost As Integer
            Click(form, form.Button1, moves, leftmost)
            Assert.Equal(0, moves)
            Assert.Equal(YouHave, form.Label1.Text)
            Assert.Equal(YouHave, Click(form, form.Button2, moves, leftmost))
            Assert.Equal(10000, moves)
            Assert.Equal(DoYou, form.Label1.Text)
        End Using
    End Sub

End Class
