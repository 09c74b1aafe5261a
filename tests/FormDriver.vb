' Drives Form1 as a person does: shows it, clicks its buttons and closes the message boxes that the clicks show.
Friend Module FormDriver
    Function ShownForm1() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    ' Clicks the button and returns the text of the message box that the click shows (Nothing where none shows).
    ' Mono's message box is a modal form that keeps its text in the field msgbox_text.
    Function ClickPast(button As Button) As String
        Dim shown As String = Nothing
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In New ArrayList(Application.OpenForms)
                                           If box.Modal Then
                                               shown = box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                               box.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    ' Chooses the algorithm, encrypts the text, then decrypts what that gave; returns both results.
    Function RoundTrip(form As Form1, algorithm As RadioButton, text As String) As String()
        algorithm.PerformClick()
        ClickPast(form.Button2)
        form.TextBox1.Text = text
        Assert.Null(ClickPast(form.Button1))
        Dim encrypted = form.TextBox1.Text
        ClickPast(form.Button3)
        Assert.Null(ClickPast(form.Button1))
        Return {encrypted, form.TextBox1.Text}
    End Function
End Module
