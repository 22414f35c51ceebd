''' <summary>
''' Drives the TCIDV form through its controls: starting the application, filtering key presses in
''' both text boxes, working out the last two digits from nine, and checking a full number. Takes
''' raises the protected key-press handling through reflection and reports whether the key got
''' through. Says clicks a button while a timer closes the message box that opens and keeps its
''' text. Both timer checks depend on a message loop running during a blocking call, so the timer is
''' started before Main or the click.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartOpensTheTCVWindow()
        Dim shown As Form = Nothing
        ' Main blocks while the form is up, so the check runs from a tick inside its message loop;
        ' stopping first keeps a second tick from closing anything else.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   shown = Application.OpenForms(0)
                                   shown.Close()
                               End Sub
        timer.Start()
        Global.TCIDV.My.MyApplication.Main(New String() {})
        Assert.IsType(Of Global.TCIDV.Form1)(shown)
        Assert.Equal("TCV", shown.Text)
    End Sub

    <Fact>
    Public Sub FieldsTakeDigitsAndBackspaceOnly()
        Using form As New Global.TCIDV.Form1
            For Each box As TextBox In {form.TextBox1, form.TextBox2}
                ' ChrW(8) is backspace, and "/" and ":" below are the characters just outside the
                ' digits.
                For Each key As Char In "09" & ChrW(8)
                    Assert.True(Takes(box, key), box.Name & " refused " & AscW(key))
                Next
                For Each key As Char In "a/:"
                    Assert.False(Takes(box, key), box.Name & " took " & key)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WorksOutTheLastTwoDigits()
        Using form As New Global.TCIDV.Form1
            form.Show()
            ' The pairs fit the TC Kimlik rule: for 100000001, odd-place digits sum to 2 and
            ' even-place to 0, so 2×7−0=14 gives 4, then the ten digits sum to 6, giving "46".
            For Each pair As String() In {New String() {"100000001", "46"}, New String() {"123456789", "50"}, New String() {"170000000", "08"}}
                form.TextBox1.Text = pair(0)
                form.Button2.PerformClick()
                Assert.Equal(pair(1), form.TextBox2.Text)
            Next
            form.TextBox1.Text = "12345678"
            Assert.Equal("Geçersiz bir TC Kimlik Numarası Girdiniz.", Says(form, form.Button2))
        End Using
    End Sub

    <Fact>
    Public Sub DenetleSaysWhetherTheNumberIsValid()
        Using form As New Global.TCIDV.Form1
            form.Show()
            form.TextBox1.Text = "170000000"
            form.TextBox2.Text = "08"
            Assert.Equal("Geçerli bir TC Kimlik Numarası Girdiniz.", Says(form, form.Button1))
            ' "80" swaps the digits, "8" loses the leading zero and "" is empty.
            For Each last As String In {"80", "8", ""}
                form.TextBox2.Text = last
                Assert.Equal("Geçersiz bir TC Kimlik Numarası Girdiniz.", Says(form, form.Button1))
            Next
            For Each first As String In {"", "012345678"}
                form.TextBox1.Text = first
                Assert.Equal("Geçersiz bir TC Kimlik Numarası Girdiniz.", Says(form, form.Button1))
            Next
        End Using
    End Sub

    Private Shared Function Takes(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        ' A handler refuses a key by setting Handled.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function

    ' Under Mono the message box is an open form that keeps its text in the field msgbox_text.
    Private Shared Function Says(form As Global.TCIDV.Form1, button As Button) As String
        Dim text As String = Nothing
        ' The message box blocks inside PerformClick, so the tick finds it as the open form that
        ' is not the test's and closes it to let the click return.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open IsNot form Then
                                           timer.Stop()
                                           text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            button.PerformClick()
        Finally
            timer.Stop()
        End Try
        ' Stays Nothing if no other form opened before the click returned.
        Return text
    End Function
End Class
