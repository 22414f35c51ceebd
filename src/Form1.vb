Public Class Form1
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Characters with codes outside 48–57 ('0' to '9') are swallowed; the next check then lets
        ' Backspace (code 8) through so editing still works.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Then 'Backspace
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same digit-only filter as TextBox2; the button handlers still recheck the text with a Like
    ''' pattern before using it.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Then 'Backspace
            e.Handled = False
        End If
    End Sub
    'Kullanılan Değişkenler
    Dim tckimlik As Long
    ''' <summary>
    ''' These fields are shared by both button handlers and fully overwritten on each click, so
    ''' nothing carries between clicks.
    ''' </summary>
    Dim tck1, tck2, tck3, tck4, tck5, tck6, tck7, tck8, tck9 As Integer
    Dim tck10, tck11 As Long
    Dim t1, c1, t2, c2, t3 As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Denetle Buttonu
        If Not TextBox1.Text Like "[1-9]########" Then
            MsgBox("Geçersiz bir TC Kimlik Numarası Girdiniz.")
            Exit Sub
        End If
        ' The Like pattern above matches exactly nine digits with a nonzero first one, so this
        ' conversion to Long and the single-digit Mid slices get only digits.
        tckimlik = TextBox1.Text
        tck1 = Mid(tckimlik, 1, 1)
        tck2 = Mid(tckimlik, 2, 1)
        tck3 = Mid(tckimlik, 3, 1)
        tck4 = Mid(tckimlik, 4, 1)
        tck5 = Mid(tckimlik, 5, 1)
        tck6 = Mid(tckimlik, 6, 1)
        tck7 = Mid(tckimlik, 7, 1)
        tck8 = Mid(tckimlik, 8, 1)
        tck9 = Mid(tckimlik, 9, 1)
        ' Example with 123456789: odd positions give 25 × 3 = 75, plus even positions 20, so t1 =
        ' 95 and c1 = (10 - 5) Mod 10 = 5; the outer Mod turns 10 into 0.
        t1 = (tck1 + tck3 + tck5 + tck7 + tck9) * 3 + tck2 + tck4 + tck6 + tck8
        c1 = (10 - (t1 Mod 10)) Mod 10
        t2 = c1 + tck2 + tck4 + tck6 + tck8
        ' t3 is 3 × (c1 + even digits) + odd digits; in the example t2 = 25 and t3 = 100, so c2 =
        ' 0.
        t3 = t2 * 3 + tck1 + tck3 + tck5 + tck7 + tck9
        c2 = (10 - (t3 Mod 10)) Mod 10
        ' c1 & c2 joins the digits as a two-character string, so the example must be entered as
        ' "50".
        If TextBox2.Text = c1 & c2 Then
            MsgBox("Geçerli bir TC Kimlik Numarası Girdiniz.")
        Else
            MsgBox("Geçersiz bir TC Kimlik Numarası Girdiniz.")
        End If

    End Sub

    ''' <summary>
    ''' Repeats Button1's computation but writes the two check digits into TextBox2 instead of
    ''' comparing them.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Oto-Calc Buttonu
        If Not TextBox1.Text Like "[1-9]########" Then
            MsgBox("Geçersiz bir TC Kimlik Numarası Girdiniz.")
            Exit Sub
        End If
        tckimlik = TextBox1.Text
        tck1 = Mid(tckimlik, 1, 1)
        tck2 = Mid(tckimlik, 2, 1)
        tck3 = Mid(tckimlik, 3, 1)
        tck4 = Mid(tckimlik, 4, 1)
        tck5 = Mid(tckimlik, 5, 1)
        tck6 = Mid(tckimlik, 6, 1)
        tck7 = Mid(tckimlik, 7, 1)
        tck8 = Mid(tckimlik, 8, 1)
        tck9 = Mid(tckimlik, 9, 1)
        t1 = (tck1 + tck3 + tck5 + tck7 + tck9) * 3 + tck2 + tck4 + tck6 + tck8
        c1 = (10 - (t1 Mod 10)) Mod 10
        t2 = c1 + tck2 + tck4 + tck6 + tck8
        t3 = t2 * 3 + tck1 + tck3 + tck5 + tck7 + tck9
        c2 = (10 - (t3 Mod 10)) Mod 10
        TextBox2.Text = c1 & c2
    End Sub
End Class
