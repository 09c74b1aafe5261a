Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a shown Form1 through its radio buttons and its Encrypt, Decrypt and About buttons. The
''' assembly attribute turns off parallel runs because these tests share Application.OpenForms and
''' change the thread culture.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' The exact message-box text that Form1 shows when an encryption or decryption fails.
    ''' </summary>
    Const ErrorMessage = "Error! Please Check Settings and the string entered!!!"

    <Fact>
    Sub StartsWithItsControlsAndIcon()
        Using form = ShownForm1()
            Assert.Equal("Velvalio Crypter/Decrypter", form.Text)
            Assert.NotNull(form.Icon)
            Assert.Equal(19, form.Controls.OfType(Of RadioButton).Count)
            Assert.Equal("Encrypt", form.Button1.Text)
        End Using
    End Sub

    <Fact>
    Sub DirectionButtonsSetButton1AndTheDirection()
        Using form = ShownForm1()
            form.RadioButton8.PerformClick()
            ' Button3 switches to decryption, announces the switch in a message box and relabels
            ' Button1.
            Assert.Equal("Decryption Activated", ClickPast(form.Button3))
            Assert.Equal("Decrypt", form.Button1.Text)
            ' "SGk=" is the Base-64 form of "Hi", so with RadioButton8 the round trip below
            ' returns to "SGk=".
            form.TextBox1.Text = "SGk="
            ClickPast(form.Button1)
            Assert.Equal("Hi", form.TextBox1.Text)

            Assert.Equal("Encryption Activated", ClickPast(form.Button2))
            Assert.Equal("Encrypt", form.Button1.Text)
            ClickPast(form.Button1)
            Assert.Equal("SGk=", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub AlgorithmButtonEnablesJustItsFields()
        Using form = ShownForm1()
            ' The order of this array matches the Enabled flags in each assertion below:
            ' separator, hex checkbox, RotX count, key.
            Dim fields As Control() = {form.TextBox2, form.CheckBox1, form.NumericUpDown1, form.TextBox3}
            form.RadioButton18.PerformClick()
            ' RadioButton18 is the ASCII cipher used further down, so only the separator box and
            ' the hex checkbox are enabled.
            Assert.Equal({True, True, False, False}, fields.Select(Function(c) c.Enabled))
            form.RadioButton19.PerformClick()
            Assert.Equal({False, False, True, False}, fields.Select(Function(c) c.Enabled))
            form.RadioButton21.PerformClick()
            ' TextBox3 is the key that AlgorithmsGiveTheTextBack fills in for the keyed
            ' algorithms.
            Assert.Equal({False, False, False, True}, fields.Select(Function(c) c.Enabled))
            form.RadioButton3.PerformClick()
            Assert.Equal({False, False, False, False}, fields.Select(Function(c) c.Enabled))
        End Using
    End Sub

    <Fact>
    Sub BadInputShowsTheErrorAndKeepsTheText()
        Using form = ShownForm1()
            form.RadioButton8.PerformClick()
            ClickPast(form.Button3)
            form.TextBox1.Text = "not Base-64!"
            Assert.Equal(ErrorMessage, ClickPast(form.Button1))
            ' A failed conversion must leave the input in TextBox1 unchanged.
            Assert.Equal("not Base-64!", form.TextBox1.Text)

            ' With RadioButton22, encrypting the same text also fails and also keeps it.
            form.RadioButton22.PerformClick()
            ClickPast(form.Button2)
            Assert.Equal(ErrorMessage, ClickPast(form.Button1))
            Assert.Equal("not Base-64!", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub AboutShowsNameAndVersionAndOkClosesIt()
        Using form = ShownForm1()
            ' The loop runs twice to show that the About box opens again after OK has closed it.
            For Each time In {1, 2}
                form.Button4.PerformClick()
                ' Single also proves that each click opens exactly one About box.
                Dim about = Application.OpenForms.OfType(Of AboutBox1).Single()
                Assert.Equal("TalveVia", about.Label1.Text)
                Assert.Equal("Version " & GetType(Form1).Assembly.GetName().Version.ToString, about.Label2.Text)
                about.OKButton.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of AboutBox1))
            Next
        End Using
    End Sub

    <Fact>
    Sub AlgorithmsGiveTheTextBack()
        Const Text = "Meet me at 10:45," & vbCrLf & "bring 3 maps & water!"
        Using form = ShownForm1()
            ' The key is set once before the loop and is shared by every algorithm that uses one.
            form.TextBox3.Text = "Secret key 7"
            For Each algorithm In {form.RadioButton7, form.RadioButton8, form.RadioButton20, form.RadioButton21, form.RadioButton22}
                ' Index 1 of RoundTrip's result is the decrypted text; index 0 is the encrypted
                ' text.
                Assert.Equal(Text, RoundTrip(form, algorithm, Text)(1))
            Next
            ' Non-ASCII letters must also survive the RadioButton8 round trip.
            Assert.Equal("Grüße aus Tallinn, 2026?", RoundTrip(form, form.RadioButton8, "Grüße aus Tallinn, 2026?")(1))
        End Using
    End Sub

    <Theory>
    <InlineData("RadioButton3", "-0.83052684144819")>
    <InlineData("RadioButton4", "-0.838463705135538")>
    <InlineData("RadioButton5", "-126.04234681187")>
    <InlineData("RadioButton6", "8.22686909577632")>
    Sub NumberCiphersGiveTheTextBackInEitherCulture(button As String, encryptedH As String)
        Dim texts = {"H", "Zoe's zebras paid 42.50 euros, right? Yes!", "Line one" & vbCrLf & "line two, 2nd."}
        ' The culture is saved here and restored in Finally, so no later test runs under de-DE.
        Dim culture = Thread.CurrentThread.CurrentCulture
        Try
            ' de-DE uses a comma as its decimal separator, yet the expected ciphertext for "H"
            ' keeps a period, so the output must not depend on the culture.
            For Each name In {"en-US", "de-DE"}
                Thread.CurrentThread.CurrentCulture = New CultureInfo(name)
                Using form = ShownForm1()
                    ' Controls(button) finds the radio button by its control name.
                    Dim algorithm = CType(form.Controls(button), RadioButton)
                    Assert.Equal(encryptedH, RoundTrip(form, algorithm, "H")(0))
                    For Each sample In texts
                        Assert.Equal(sample, RoundTrip(form, algorithm, sample)(1))
                    Next
                End Using
            Next
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Sub OwnAlphabetsGiveTheTextBack()
        Const Text = "Grüße, Tallinn! 50% off?" & vbCrLf & "Yes."
        Using form = ShownForm1()
            For Each algorithm In {form.RadioButton9, form.RadioButton10, form.RadioButton11, form.RadioButton12,
                                   form.RadioButton13, form.RadioButton15, form.RadioButton16, form.RadioButton17}
                Assert.Equal(Text, RoundTrip(form, algorithm, Text)(1))
            Next
        End Using
    End Sub

    <Fact>
    Sub AsciiGivesTheTextBackInDecimalAndHex()
        Const Text = "Hi 2 you!" & vbCrLf & "OK."
        Using form = ShownForm1()
            form.TextBox2.Text = ","
            ' Each character becomes its decimal code joined by the separator, e.g. "H" gives 72
            ' and the CRLF gives 13,10.
            Assert.Equal({"72,105,32,50,32,121,111,117,33,13,10,79,75,46", Text}, RoundTrip(form, form.RadioButton18, Text))
            form.CheckBox1.Checked = True
            ' Hex codes are uppercase and unpadded, e.g. 13 gives D and 10 gives A.
            Assert.Equal({"48,69,20,32,20,79,6F,75,21,D,A,4F,4B,2E", Text}, RoundTrip(form, form.RadioButton18, Text))
            ' "zz" is not a hex number, so decryption reports the error.
            form.TextBox1.Text = "48,zz,69"
            Assert.Equal(ErrorMessage, ClickPast(form.Button1))

            form.CheckBox1.Checked = False
            ClickPast(form.Button2)
            form.TextBox1.Text = Text
            ClickPast(form.Button1)
            ' The text was encrypted with "," as separator, so decrypting with an empty separator
            ' fails.
            form.TextBox2.Text = ""
            ClickPast(form.Button3)
            Assert.Equal(ErrorMessage, ClickPast(form.Button1))
        End Using
    End Sub

    <Fact>
    Sub RotXMovesLettersByTheCountAndBack()
        Const Text = "Hello, World! xyz 123"
        Using form = ShownForm1()
            ' The default count shifts letters by 1 and wraps z to a. Case is kept, and digits and
            ' punctuation pass through unchanged.
            Assert.Equal({"Ifmmp, Xpsme! yza 123", Text}, RoundTrip(form, form.RadioButton19, Text))
            form.NumericUpDown1.Value = 13
            Assert.Equal({"Uryyb, Jbeyq! klm 123", Text}, RoundTrip(form, form.RadioButton19, Text))
            form.NumericUpDown1.Value = 29
            ' 29 wraps to 29 mod 26 = 3, so H becomes K and x becomes a.
            Assert.Equal({"Khoor, Zruog! abc 123", Text}, RoundTrip(form, form.RadioButton19, Text))
        End Using
    End Sub
End Class
