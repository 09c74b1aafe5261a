''' <summary>
''' Converts the text in TextBox1 to an encoded or encrypted form and back, using one of many text
''' transforms picked with radio buttons. Each RadioButtonN_CheckedChanged handler stores a mode
''' string and enables only the extra inputs that mode reads: TextBox2 and CheckBox1 for the
''' character-code mode, NumericUpDown1 for the letter rotation, and TextBox3 for the RC4 and XOR
''' keys. Button2 and Button3 set the shared endecrypt flag that picks the direction. Button1_Click
''' reads mode and endecrypt, calls the matching function on TextBox1.Text and writes the result
''' back into the same box. RotXEncode reads rotcode and endecrypt, and the ASCII functions read
''' CheckBox1, so those settings must be in place before Button1 is pressed.
''' </summary>
Public Class Form1
    Public Sub New()
        InitializeComponent()  ' This call is required by the Windows Form Designer.

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Dim drag, drag1 As Boolean
    Dim mousex As Integer
    ''' <summary>
    ''' Rotation amount for RotXEncode. It is copied from NumericUpDown1 only inside that control's
    ''' ValueChanged handler, so it stays 0 until the user changes the control.
    ''' </summary>
    Dim rotcode As Integer
    ''' <summary>
    ''' Direction flag shared by Button1_Click and RotXEncode. True means encrypt or encode, and it
    ''' is the starting state. False means decrypt or decode. It is set by Button2, Button3 and the
    ''' RadioButton1/2 handlers.
    ''' </summary>
    Dim endecrypt As Boolean = True
    ''' <summary>
    ''' Name of the chosen transform, written by the radio-button handlers and compared by
    ''' Button1_Click. While it is still Nothing, every comparison below is False and Button1 leaves
    ''' the text as it is.
    ''' </summary>
    Dim mode As String
    ''' <summary>
    ''' Dispatches on mode and endecrypt. The matching branch reads TextBox1.Text, runs one
    ''' transform and replaces TextBox1.Text with the result, so pressing the button twice applies
    ''' the transform to its own output.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' An exception thrown by any transform lands in the single Catch at the end. Causes
        ' include malformed input, an empty key or a character missing from an alphabet. The
        ' assignment to TextBox1.Text has not happened at that point, so the box keeps its
        ' previous text.
        Try


            If endecrypt Then
                If mode = "AER-256" Then
                    ' The four keyed number schemes (AER-256, OKTO, EZIP and ARMON) always receive
                    ' the fixed keys written here. TextBox3 is not read for them, so the decrypt
                    ' branch must pass exactly the same literals.
                    TextBox1.Text = AER256_Encrypt(TextBox1.Text, "A256-CRYPO")
                End If
                If mode = "OKTO" Then
                    TextBox1.Text = OKTO3_Encrypt(TextBox1.Text, "PASS:OKTO3-CRYPO")
                End If
                If mode = "EZIP" Then
                    TextBox1.Text = EZIP64_Encrypt(TextBox1.Text, "EZIP64-CRYPO")
                End If
                If mode = "ARMON" Then
                    TextBox1.Text = ARMON64_Encrypt(TextBox1.Text, "ARMON64-CRYPO")
                End If
                If mode = "ZARA" Then
                    ' ZARA, BASE and the custom-alphabet modes take no key: their output depends
                    ' only on the input text.
                    TextBox1.Text = ZARA128_Encode(TextBox1.Text)
                End If
                If mode = "BASE" Then
                    TextBox1.Text = BASE64_Encode(TextBox1.Text)
                End If
                If mode = "FERON" Then
                    TextBox1.Text = FERON74_Encode(TextBox1.Text)
                End If
                If mode = "GILA" Then
                    TextBox1.Text = GILA7_Encode(TextBox1.Text)
                End If
                If mode = "ATOM" Then
                    TextBox1.Text = Atom128_Encode(TextBox1.Text)
                End If
                If mode = "TIGO" Then
                    TextBox1.Text = TIGO3FX_Encode(TextBox1.Text)
                End If
                If mode = "TRIPO" Then
                    TextBox1.Text = TRIPO5_Encode(TextBox1.Text)
                End If
                If mode = "ZONG" Then
                    TextBox1.Text = ZONG22_Encode(TextBox1.Text)
                End If
                If mode = "HAZZ" Then
                    TextBox1.Text = HAZZ15_Encode(TextBox1.Text)
                End If
                If mode = "ESAB" Then
                    TextBox1.Text = ESAB46_Encode(TextBox1.Text)
                End If
                If mode = "ASCII" Then
                    ' TextBox2 supplies the separator placed between character codes. CheckBox1 is
                    ' read inside the function to choose decimal or hexadecimal codes.
                    TextBox1.Text = ASCII_Encode(TextBox1.Text, TextBox2.Text)
                End If
                If mode = "RotX" Then
                    ' RotXEncode reads endecrypt itself, so this same call also decodes in the
                    ' Else branch.
                    TextBox1.Text = RotXEncode(TextBox1.Text)
                End If
                If mode = "Simple" Then
                    ' SimpleEncrypt swaps two ranges of character codes with each other, so the
                    ' decrypt branch calls the same function.
                    TextBox1.Text = SimpleEncrypt(TextBox1.Text)
                End If
                If mode = "RC4" Then
                    ' RC4 XORs the text with a keystream built from TextBox3, so the decrypt
                    ' branch repeats this call with the same key.
                    TextBox1.Text = rc4(TextBox1.Text, TextBox3.Text)
                End If
                If mode = "XOR" Then
                    ' XOREncryption takes the key first and the text second, the reverse of rc4's
                    ' argument order.
                    TextBox1.Text = XOREncryption(TextBox3.Text, TextBox1.Text)
                End If
            Else
                If mode = "AER-256" Then
                    ' Each decryptor must be paired with the encryptor of the same mode and the
                    ' same key literal, or the numbers will not turn back into the original
                    ' characters.
                    TextBox1.Text = AER256_Decrypt(TextBox1.Text, "A256-CRYPO")
                End If
                If mode = "OKTO" Then
                    TextBox1.Text = OKTO3_Decrypt(TextBox1.Text, "PASS:OKTO3-CRYPO")
                End If
                If mode = "EZIP" Then
                    TextBox1.Text = EZIP64_Decrypt(TextBox1.Text, "EZIP64-CRYPO")
                End If
                If mode = "ARMON" Then
                    TextBox1.Text = ARMON64_Decrypt(TextBox1.Text, "ARMON64-CRYPO")
                End If
                If mode = "ZARA" Then
                    TextBox1.Text = ZARA128_Decode(TextBox1.Text)
                End If
                If mode = "BASE" Then
                    TextBox1.Text = BASE64_Decode(TextBox1.Text)
                End If
                If mode = "FERON" Then
                    TextBox1.Text = FERON74_Decode(TextBox1.Text)
                End If
                If mode = "GILA" Then
                    TextBox1.Text = GILA7_Decode(TextBox1.Text)
                End If
                If mode = "ATOM" Then
                    TextBox1.Text = Atom128_Decode(TextBox1.Text)
                End If
                If mode = "TIGO" Then
                    TextBox1.Text = TIGO3FX_Decode(TextBox1.Text)
                End If
                If mode = "TRIPO" Then
                    TextBox1.Text = TRIPO5_Decode(TextBox1.Text)
                End If
                If mode = "ZONG" Then
                    TextBox1.Text = ZONG22_Decode(TextBox1.Text)
                End If
                If mode = "HAZZ" Then
                    TextBox1.Text = HAZZ15_Decode(TextBox1.Text)
                End If
                If mode = "ESAB" Then
                    TextBox1.Text = ESAB46_Decode(TextBox1.Text)
                End If
                If mode = "ASCII" Then
                    TextBox1.Text = ASCII_Decode(TextBox1.Text, TextBox2.Text)
                End If
                If mode = "RotX" Then
                    ' This is the same function the encrypt branch uses. With endecrypt False it
                    ' rotates by 26 minus the shift, which undoes the earlier rotation.
                    TextBox1.Text = RotXEncode(TextBox1.Text)
                End If
                If mode = "Simple" Then
                    TextBox1.Text = SimpleEncrypt(TextBox1.Text)
                End If
                If mode = "RC4" Then
                    TextBox1.Text = rc4(TextBox1.Text, TextBox3.Text)
                End If

                If mode = "XOR" Then
                    ' XORDecryption expects the two-hex-digits-per-character string that
                    ' XOREncryption produces.
                    TextBox1.Text = XORDecryption(TextBox3.Text, TextBox1.Text)
                End If
            End If
        Catch ex As Exception
            ' One generic message covers every failure; the specific exception is not shown.
            MsgBox("Error! Please Check Settings and the string entered!!!")
        End Try

    End Sub
    ''' <summary>
    ''' Reverses XOREncryption. It reads the input as pairs of hex digits and XORs each value with
    ''' the key character XOREncryption used at the same position, which restores the original
    ''' character.
    ''' </summary>
    Public Function XORDecryption(ByVal CodeKey As String, ByVal DataIn As String) As String
        Dim RetValue As String
        Dim I As Long
        Dim KeyChar As Integer
        Dim CodeChar As Integer
        Dim Length As Long
        ' Each character was written as two hex digits, so a six-digit input gives three
        ' characters.
        Length = Len(DataIn) / 2
        For I = 1 To Length
            ' The &H prefix makes Val parse the pair as hexadecimal. For I = 2 it reads characters
            ' 3 and 4 of DataIn.
            CodeChar = Val("&H" & Mid$(DataIn, (2 * I - 1), 2))
            ' The key position is (I Mod key length) + 1. The first character therefore pairs with
            ' the second key character, and the key wraps every Len(CodeKey) characters. This must
            ' match the formula in XOREncryption exactly. An empty key makes the Mod divide by
            ' zero, which Button1 reports.
            KeyChar = Asc(Mid$(CodeKey, (I Mod Len(CodeKey) + 1), 1))
            RetValue = RetValue & Chr(CodeChar Xor KeyChar)
        Next I
        XORDecryption = RetValue
    End Function
    ''' <summary>
    ''' XORs each character code with a repeating key character and writes the result in
    ''' hexadecimal. Example with key "k" and text "A": I = 1 picks key character 1 Mod 1 + 1 = 1,
    ''' so 65 Xor 107 = 42, written "2A". XORDecryption then turns "2A" back into 42 Xor 107 = 65.
    ''' </summary>
    Public Function XOREncryption(ByVal CodeKey As String, ByVal DataIn As String) As String
        Dim RetValue As String
        Dim I As Long
        Dim KeyChar As Integer
        Dim CodeChar As Integer
        Dim Length As Long
        Dim Tmp As Integer
        Dim TmpHex As String
        Length = Len(DataIn)
        For I = 1 To Length
            CodeChar = Asc(Mid$(DataIn, I, 1))
            KeyChar = Asc(Mid$(CodeKey, (I Mod Len(CodeKey) + 1), 1))
            Tmp = CodeChar Xor KeyChar
            TmpHex = Hex(Tmp)
            ' Pads single-digit results with a leading zero. This lets XORDecryption split the
            ' output into fixed two-character pairs; without it, a value below 16 would shift
            ' every later pair.
            If Len(TmpHex) = 1 Then TmpHex = "0" & TmpHex
            RetValue = RetValue & TmpHex
        Next I
        XOREncryption = RetValue
    End Function

    ''' <summary>
    ''' RC4 stream cipher applied to characters. It builds a 256-entry permutation from the
    ''' password, then XORs each message character with the next keystream value. Because XOR is its
    ''' own inverse, a second call with the same password restores the text, which is why Button1
    ''' uses this function in both directions.
    ''' </summary>
    Function rc4(ByVal message As String, ByVal password As String) As String
        Dim x, y, swap, b As Integer
        ' Both arrays are declared with upper bound 256, giving 257 slots, but only indexes 0 to
        ' 255 are read or written.
        Dim Key(256) As Integer
        Dim State(256) As Integer
        Dim key_length As Integer
        Dim Ctr As Integer = 0
        Dim i As Integer = 0
        Dim C_Temp As Integer = 0
        Dim SB As New Text.StringBuilder
        Dim output = String.Empty

        ' An empty password gives key_length 0, and the Mod in the first loop then raises a
        ' divide-by-zero error, which Button1 catches.
        key_length = password.Length

        'Here we start the key scheduling algorithm.
        'Start the loop. Once complete all 256 places in the array key(x) have been filled.
        x = 0
        While x <= 255

            ' Password characters repeat to fill all 256 slots. With password "ab", Key holds 97,
            ' 98, 97, 98 and so on.
            Dim Keychar As Char = password(x Mod key_length)

            'Each place of the key array takes the character code of the password at that position,
            'and each place of the state array starts with its own index.
            Key(x) = Asc(Keychar)

            ' The state starts as the identity permutation 0..255; the next loop scrambles it.
            State(x) = x
            x += 1
        End While

        'In this section, we 'scan' the array, swapping each number with another
        'place in the array. That place is chosen by the continually changing 'y' value,
        'which is increased depending on the values in both the state and key arrays.
        '
        'When finished, we end up with a scrambled array of numbers (State(0-255)).
        y = 0
        b = 0
        While b <= 255
            ' y accumulates state and key values, wrapping at 256. With password "ab", the first
            ' pass gives y = (0 + 0 + 97) Mod 256 = 97, so State(0) and State(97) swap.
            y = (y + State(b) + Key(b)) Mod 256


            ' Swapping, rather than overwriting, keeps State a permutation of 0..255, and the
            ' keystream step below relies on that.
            swap = State(b)
            State(b) = State(y)
            State(y) = swap
            b += 1
        End While

        'In this section, we start encrypting! As we cycle through every character
        'in message the most of the below is done once per character to encrypt. At the end 
        'we have our encrypted string :)
        x = 1
        ' x counts characters from 1, so message(x - 1) reads the current character by zero-based
        ' index.
        While x <= message.Length
            Dim outputnumber As Integer = 0
            ' Ctr starts at 0 and is incremented before use, so the first character uses State(1).
            ' Both counters wrap at 256.
            Ctr = (Ctr + 1) Mod 256
            i = (i + State(Ctr)) Mod 256

            'We use a string builder here cos it's faster than simple string concatenation.

            outputnumber = State(Ctr)
            ' Swaps the two entries on every character, so the keystream depends on every earlier
            ' step. Encryption and decryption must therefore start from the same password and
            ' process characters in the same order.
            State(Ctr) = State(i)
            State(i) = outputnumber
            ' The keystream value is the state entry at the sum of the two just-swapped entries,
            ' modulo 256.
            C_Temp = State((State(Ctr) + State(i)) Mod 256)

            Dim msgChar As Char = message(x - 1)
            outputnumber = Asc(msgChar)

            ' XOR with the keystream value. Running rc4 again with the same password regenerates
            ' the same keystream and restores each character.
            SB.Append(Chr(outputnumber Xor C_Temp))

            x += 1
        End While

        'This assigns the rc4 function string our final encrypted/decrypted value :)
        output = SB.ToString()

        'Always remember to cleanup, as StringBuilder keeps the string in memory till it
        'gets cleared (cleanup routine!)

        SB.Length = 0
        'Our output is returned...
        Return output

    End Function
    

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Switches to decryption and relabels Button1, matching Button3 but without the message box.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs)
        endecrypt = False
        Button1.Text = "Decrypt"
    End Sub
    ''' <summary>
    ''' Switches back to encryption and relabels Button1, matching Button2 but without the message
    ''' box.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs)
        endecrypt = True
        Button1.Text = "Encrypt"
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs)
    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Value is a Decimal, and assigning it to the Integer field converts it implicitly.
        ' RotXEncode later reduces it Mod 26.
        rotcode = NumericUpDown1.Value
    End Sub

    ''' <summary>
    ''' Shifts character codes by 100 within a window. Codes 29 to 127 gain 100 and codes 129 to 227
    ''' lose 100, so the two ranges map onto each other and a second pass restores the text. For
    ''' example, 'A' (65) becomes 165, and 165 becomes 65 again.
    ''' </summary>
    Public Function SimpleEncrypt(ByVal TheText As String) As String
        Dim Code As Integer
        Dim EncryptedValue As Integer
        For Code = 1 To TheText.Length
            ' Codes below 28 and from 228 up are copied as they are, so control characters and the
            ' upper range pass through.
            If Convert.ToInt32(TheText(Code - 1)) < 28 Or Convert.ToInt32(TheText(Code - 1)) >= 228 Then
                EncryptedValue = Convert.ToInt32(TheText(Code - 1))
            ElseIf Convert.ToInt32(TheText(Code - 1)) < 128 Then
                EncryptedValue = Convert.ToInt32(TheText(Code - 1)) + 100

            ElseIf Convert.ToInt32(TheText(Code - 1)) > 128 Then
                EncryptedValue = Convert.ToInt32(TheText(Code - 1)) - 100
            End If
            ' Rebuilds the string one position at a time. Each position is replaced before the
            ' loop moves on, so later positions still hold their original characters when read.
            TheText = TheText.Remove(Code - 1, 1).Insert(Code - 1, ChrW(EncryptedValue).ToString)
        Next
        Return TheText
    End Function
    ''' <summary>
    ''' Reverses ASCII_Encode. It splits the input on the separator, turns each piece from a decimal
    ''' code (or a hexadecimal one when CheckBox1 is ticked) into a character, and joins the pieces.
    ''' CheckBox1 must be in the same state as when the text was encoded.
    ''' </summary>
    Public Function ASCII_Decode(ByVal input As String, ByVal seperator As String) As String
        ' CChar keeps only the first character of the separator, so the split is on that single
        ' character.
        Dim splitData As String() = input.Split(CChar(seperator))
        Dim i As Integer
        If CheckBox1.Checked Then
            For i = 0 To splitData.Length - 1
                ' Hex mode example: "48" goes through Hex2Dec to 72, and Chr gives "H".
                splitData(i) = Chr(Hex2Dec(splitData(i)))
            Next
        Else
            For i = 0 To splitData.Length - 1
                ' Decimal mode: the piece is converted implicitly to a number before Chr. A
                ' non-numeric piece, such as one left by a doubled separator, raises an error that
                ' Button1 reports.
                splitData(i) = Chr(splitData(i))
            Next
        End If
        Dim x As Integer
        input = ""
        For x = 0 To splitData.Length - 1
            input = input & splitData(x)
        Next
        Return input
    End Function
    ''' <summary>
    ''' Writes each character's code, in decimal or in hexadecimal when CheckBox1 is ticked, joined
    ''' by the separator. "Hi" with "," gives "72,105", or "48,69" in hex mode. An empty input
    ''' produces an empty array and an empty result.
    ''' </summary>
    Public Function ASCII_Encode(ByVal input As String, ByVal seperator As String) As String
        Dim splitASCII(input.Length - 1) As String
        Dim i As Integer
        For i = 0 To input.Length - 1
            splitASCII(i) = Asc(input(i))
        Next i
        If CheckBox1.Checked Then
            For i = 0 To input.Length - 1
                ' The stored decimal string is implicitly converted back to Integer, then to
                ' uppercase hex with no padding.
                splitASCII(i) = Decimal2Hex(splitASCII(i))
            Next i
        End If

        ' Join places the whole separator string between codes, with none at either end.
        Return Join(splitASCII, seperator)
    End Function
    ''' <summary>
    ''' Returns uppercase hex with no leading zeros: 10 gives "A" and 255 gives "FF".
    ''' </summary>
    Function Decimal2Hex(ByVal Dec As Integer) As String
        Return Dec.ToString("X")
    End Function
    ''' <summary>
    ''' Parses a base-16 string, so "FF" gives 255. Text that is not hex makes Convert throw a
    ''' FormatException.
    ''' </summary>
    Function Hex2Dec(ByVal Hex As String) As Long
        Hex2Dec = Convert.ToInt64(Hex, 16)
    End Function
    ''' <summary>
    ''' Base64-style encoding with its own 65-character table. The input is first percent-escaped,
    ''' then each group of three character codes becomes four table characters, with table index 64
    ''' marking padding. The other single-argument encoders below repeat this algorithm with
    ''' different tables, and each one's decoder must use the identical table.
    ''' </summary>
    Public Function Atom128_Encode(ByVal input As String) As String
        ' Percent-escaping leaves only ASCII characters, so every code fits in eight bits and the
        ' 6-bit split below loses nothing. The decoder undoes it with UnescapeDataString.
        Input = Uri.EscapeDataString(Input)
        Dim base64 As String = "/128GhIoPQROSTeUbADfgHijKLM+n0pFWXY456xyzB7=39VaqrstJklmNuZvwcdEC"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        ' A Do...Loop While runs at least once, so even an empty input yields one group, whose
        ' indexes come out as 0, 0, 64, 64.
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                ' Positions past the end stay 0, and the padding checks below read that as a
                ' missing byte. i still advances each time, so the loop condition ends the loop.
                If i < Input.Length Then
                    b64(j) = Asc(Input(i))
                End If
                i += 1
            Next
            ' Splits 24 bits into four 6-bit indexes. For "Ma", codes 77 and 97 give 77 >> 2 = 19,
            ' ((77 And 3) << 4) Or (97 >> 4) = 22, and ((97 And 15) << 2) Or 0 = 4.
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            ' A zero second code means the group held one character, so the last two indexes
            ' become the padding index 64. A zero third code pads only the last index, so "Ma"
            ' ends as 19, 22, 4, 64. Escaping turns a NUL character into "%00", so a zero here can
            ' only come from a position past the end.
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                ' Looks each index up in the 65-entry table: entries 0 to 63 carry data and entry
                ' 64 is the padding symbol.
                output.Append(base64(b))
            Next
        Loop While i < Input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Reverses Atom128_Encode. It reads four table characters at a time, rebuilds up to three
    ''' codes, then percent-unescapes the result. The input length must be a multiple of four;
    ''' otherwise input(i) runs past the end and Button1 shows its error message.
    ''' </summary>
    Public Function Atom128_Decode(ByVal input As String) As String
        Dim base64 As String = "/128GhIoPQROSTeUbADfgHijKLM+n0pFWXY456xyzB7=39VaqrstJklmNuZvwcdEC"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                ' IndexOf gives each character's table position, or -1 for a character that is not
                ' in the table.
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            ' Inverse of the encoder's bit split. Indexes 19, 22 and 4 rebuild (19 << 2) Or (22 >>
            ' 4) = 77 and ((22 And 15) << 4) Or (4 >> 2) = 97, which is "Ma".
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            ' Padding index 64 in the third or fourth slot means that code was never part of the
            ' input, so it is left out.
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        ' Undoes the percent-escaping the encoder applied, giving back non-ASCII characters and
        ' symbols.
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Uses the same three-to-four grouping, padding rule and escaping as Atom128_Encode; only the
    ''' table differs.
    ''' </summary>
    Public Function HAZZ15_Encode(ByVal input As String) As String
        input = Uri.EscapeDataString(input)
        ' The table has 64 data symbols plus the padding symbol at index 64. Changing it would
        ' stop earlier output from decoding with HAZZ15_Decode, which holds an identical copy.
        Dim base64 As String = "HNO4klm6ij9n+J2hyf0gzA8uvwDEq3X1Q7ZKeFrWcVTts/MRGYbdxSo=ILaUpPBC5"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < Input.Length Then
                    b64(j) = Asc(Input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < Input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of HAZZ15_Encode using the same table: it decodes four table characters into up to
    ''' three codes, skips padded slots and unescapes the result.
    ''' </summary>
    Public Function HAZZ15_Decode(ByVal input As String) As String
        Dim base64 As String = "HNO4klm6ij9n+J2hyf0gzA8uvwDEq3X1Q7ZKeFrWcVTts/MRGYbdxSo=ILaUpPBC5"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                ' A character missing from this table gives index -1, and the rebuilt codes for
                ' that group are then meaningless.
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Same encoding scheme as Atom128_Encode with a different table; GILA7_Decode must keep an
    ''' identical copy of it.
    ''' </summary>
    Public Function GILA7_Encode(ByVal input As String) As String
        Input = Uri.EscapeDataString(Input)
        ' The position of each symbol in this string is its 6-bit value, and the symbol at
        ' position 64 is the padding marker.
        Dim base64 As String = "7ZSTJK+W=cVtBCasyf0gzA8uvwDEq3XH/1RMNOILPQU4klm65YbdeFrx2hij9nopG"

        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < Input.Length Then
                    b64(j) = Asc(Input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < Input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of GILA7_Encode: four table characters become up to three codes, padded slots are
    ''' skipped and the result is unescaped.
    ''' </summary>
    Public Function GILA7_Decode(ByVal input As String) As String
        Dim base64 As String = "7ZSTJK+W=cVtBCasyf0gzA8uvwDEq3XH/1RMNOILPQU4klm65YbdeFrx2hij9nopG"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Same encoding scheme as Atom128_Encode with another table; ESAB46_Decode must use exactly
    ''' the same string.
    ''' </summary>
    Public Function ESAB46_Encode(ByVal input As String) As String
        Input = Uri.EscapeDataString(Input)
        Dim base64 As String = "ABCDqrs456tuvNOPwxyz012KLM3789=+QRSTUVWXYZabcdefghijklmnopEFGHIJ/"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < Input.Length Then
                    b64(j) = Asc(Input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < Input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of ESAB46_Encode, following the same decoding steps as Atom128_Decode with this
    ''' file's ESAB table.
    ''' </summary>
    Public Function ESAB46_Decode(ByVal input As String) As String
        Dim base64 As String = "ABCDqrs456tuvNOPwxyz012KLM3789=+QRSTUVWXYZabcdefghijklmnopEFGHIJ/"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function

    ''' <summary>
    ''' Same encoding scheme as Atom128_Encode with yet another table; MEGAN35_Decode holds the
    ''' matching copy.
    ''' </summary>
    Public Function MEGAN35_Encode(ByVal input As String) As String
        Input = Uri.EscapeDataString(Input)
        Dim base64 As String = "3GHIJKLMNOPQRSTUb=cdefghijklmnopWXYZ/12+406789VaqrstuvwxyzABCDEF5"

        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < Input.Length Then
                    b64(j) = Asc(Input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < Input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Rebuilds codes from groups of four table characters like the other decoders, but returns the
    ''' rebuilt string directly with no unescape step.
    ''' </summary>
    Public Function MEGAN35_Decode(ByVal input As String) As String
        Dim base64 As String = "3GHIJKLMNOPQRSTUb=cdefghijklmnopWXYZ/12+406789VaqrstuvwxyzABCDEF5"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Same three-to-four encoding with percent-escaping and a table of its own; ZONG22_Decode must
    ''' use the identical string.
    ''' </summary>
    Public Function ZONG22_Encode(ByVal input As String) As String
        input = Uri.EscapeDataString(input)
        Dim base64 As String = "ZKj9n+yf0wDVX1s/5YbdxSo=ILaUpPBCHg8uvNO4klm6iJGhQ7eFrWczAMEq3RTt2"

        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < Input.Length Then
                    b64(j) = Asc(Input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < Input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of ZONG22_Encode: table positions are turned back into codes, padding is dropped and
    ''' the text is unescaped.
    ''' </summary>
    Public Function ZONG22_Decode(ByVal input As String) As String
        Dim base64 As String = "ZKj9n+yf0wDVX1s/5YbdxSo=ILaUpPBCHg8uvNO4klm6iJGhQ7eFrWczAMEq3RTt2"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Same scheme as Atom128_Encode with a TRIPO-specific table; encoder and decoder must stay in
    ''' step.
    ''' </summary>
    Public Function TRIPO5_Encode(ByVal input As String) As String
        input = Uri.EscapeDataString(input)
        Dim base64 As String = "ghijopE+G78lmnIJQRXY=abcS/UVWdefABCs456tDqruvNOPwx2KLyz01M3Hk9ZFT"

        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < input.Length Then
                    b64(j) = Asc(input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of TRIPO5_Encode, decoding groups of four table characters and unescaping the result.
    ''' </summary>
    Public Function TRIPO5_Decode(ByVal input As String) As String
        Dim base64 As String = "ghijopE+G78lmnIJQRXY=abcS/UVWdefABCs456tDqruvNOPwx2KLyz01M3Hk9ZFT"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Same scheme again with a TIGO-specific table; TIGO3FX_Decode holds the same string.
    ''' </summary>
    Public Function TIGO3FX_Encode(ByVal input As String) As String
        input = Uri.EscapeDataString(input)
        Dim base64 As String = "FrsxyzA8VtuvwDEqWZ/1+4klm67=cBCa5Ybdef0g2hij9nopMNO3GHIRSTJKLPQUX"

        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < input.Length Then
                    b64(j) = Asc(input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of TIGO3FX_Encode: four table characters become up to three codes, followed by
    ''' percent-unescaping.
    ''' </summary>
    Public Function TIGO3FX_Decode(ByVal input As String) As String
        Dim base64 As String = "FrsxyzA8VtuvwDEqWZ/1+4klm67=cBCa5Ybdef0g2hij9nopMNO3GHIRSTJKLPQUX"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Same three-to-four encoding with a FERON-specific table that FERON74_Decode must match.
    ''' </summary>
    Public Function FERON74_Encode(ByVal input As String) As String
        input = Uri.EscapeDataString(input)
        Dim base64 As String = "75XYTabcS/UVWdefADqr6RuvN8PBCsQtwx2KLyz+OM3Hk9ghi01ZFlmnjopE=GIJ4"

        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim b As Integer
        Do
            Dim enc(3) As Integer
            Dim b64() As Integer = {0, 0, 0}
            For j As Integer = 0 To 3 - 1
                If i < input.Length Then
                    b64(j) = Asc(input(i))
                End If
                i += 1
            Next
            enc(0) = b64(0) >> 2
            enc(1) = ((b64(0) And 3) << 4) Or (b64(1) >> 4)
            enc(2) = ((b64(1) And 15) << 2) Or (b64(2) >> 6)
            enc(3) = b64(2) And 63
            If b64(1) = 0 Then
                enc(2) = 64
                enc(3) = 64
            End If
            If b64(2) = 0 Then
                enc(3) = 64
            End If
            For Each b In enc
                output.Append(base64(b))
            Next
        Loop While i < input.Length
        Return output.ToString()
    End Function

    ''' <summary>
    ''' Mirror of FERON74_Encode, using the same table and decoding steps as the other variants.
    ''' </summary>
    Public Function FERON74_Decode(ByVal input As String) As String
        Dim base64 As String = "75XYTabcS/UVWdefADqr6RuvN8PBCsQtwx2KLyz+OM3Hk9ghi01ZFlmnjopE=GIJ4"
        Dim output As New Text.StringBuilder
        Dim i As Integer = 0
        Dim enc() As Integer
        Dim b64() As Integer
        Dim j As Integer
        Do
            enc = New Integer(3) {}
            b64 = New Integer(2) {0, 0, 0}
            For j = 0 To 4 - 1
                enc(j) = base64.IndexOf(input(i))
                i += 1
            Next
            b64(0) = ((enc(0) << 2) Or (enc(1) >> 4))
            b64(1) = ((enc(1) And 15) << 4) Or (enc(2) >> 2)
            b64(2) = ((enc(2) And 3) << 6) Or enc(3)
            output.Append(Chr(b64(0)))
            If enc(2) <> 64 Then
                output.Append(Chr(b64(1)))
            End If
            If enc(3) <> 64 Then
                output.Append(Chr(b64(2)))
            End If
        Loop While i < input.Length
        Return Uri.UnescapeDataString(output.ToString())
    End Function
    ''' <summary>
    ''' Writes each character's code plus 312 as a decimal number, with single spaces between
    ''' numbers. "Hi" gives "384 417".
    ''' </summary>
    Public Function ZARA128_Encode(ByVal input As String) As String
        Dim output As New Text.StringBuilder
        For Each c In input
            Dim number As Integer = Asc(c) + 312
            output.Append(number.ToString + " ")
        Next
        ' Drops the trailing space. On empty input Length is 0, so Substring receives length -1
        ' and throws, which Button1 reports.
        Return output.ToString.Substring(0, output.Length - 1)
    End Function

    ''' <summary>
    ''' Splits on single spaces and subtracts 312 from each number. A doubled space leaves an empty
    ''' piece, which CInt cannot convert.
    ''' </summary>
    Public Function ZARA128_Decode(ByVal input As String) As String
        Dim words = Split(input, " ")
        Dim output As New Text.StringBuilder
        For Each w In words
            output.Append(Chr(CInt(w) - 312))
        Next
        Return output.ToString
    End Function

    Public Function BASE64_Encode(ByVal input As String) As String
        ' Standard Base64 over the UTF-8 bytes, so any Unicode text round-trips through
        ' BASE64_Decode.
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(input))
    End Function
    Public Function BASE64_Decode(ByVal input As String) As String
        ' Input that is not valid Base64 makes FromBase64String throw a FormatException, which
        ' Button1 reports.
        Return System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(input))
    End Function


    ''' <summary>
    ''' Cuts the message into chunks of half the key length and reads each chunk's character codes
    ''' as one large hex number. Each number goes through arithmetic steps driven by the key bytes,
    ''' and the resulting Doubles are joined with "+". ARMON64_Decrypt runs the steps backwards and
    ''' rounds to recover the codes.
    ''' </summary>
    Function ARMON64_Encrypt(ByVal message As String, Optional ByVal key As String = "ARMON64-CRYPO") As String
        ' A key shorter than 3 characters leaves the message unchanged.
        If key.Length < 3 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)
        Dim number As Double
        Dim msg, temp, plus As String
        Dim i, j, k As Integer
        While i < message.Length
            msg = ""
            plus = ""
            If i > 0 Then plus = "+"
            ' Sets the chunk size. With the 13-character default key, CInt rounds i + 6.5 to the
            ' even neighbour (6, then 12), so each chunk holds six characters.
            For j = i To CInt(i + key.Length / 2) - 1
                If j < message.Length Then
                    ' Two hex digits per character, so six characters make a 12-digit hex number
                    ' of at most 2^48 - 1, which a Double stores exactly.
                    temp = Hex(Asc(message(j)))
                    If Len(temp) = 1 Then temp = "0" & temp
                    msg = msg & temp
                End If
            Next
            ' Assigning the "&H..." string to a Double uses VB's implicit string conversion, which
            ' accepts the hex prefix.
            number = "&H" & msg
            If Not IsNumeric(number) Then Return message

            ' Key bytes are applied in key order, cycling through add, divide, subtract and
            ' multiply-by-one-hundredth. The decryptor reverses both the order and each operation.
            For k = 0 To key.Length - 1
                Select Case k Mod 4
                    Case 0
                        number = number + intKey(k)
                    Case 1
                        number = number / intKey(k)
                    Case 2
                        number = number - intKey(k)
                    Case 3
                        number = number * (0.01 * intKey(k))
                End Select
            Next
            ' Fifteen digits do not always hold a chunk of six characters: then all of the number's digits are written.
            If ARMON64_Decrypt(number, key) = Mid(message, i + 1, j - i) Then
                output.Append(plus & number)
            Else
                output.Append(plus & number.ToString("R"))
            End If
            ' i is an Integer, so adding 6.5 rounds to even: 0 becomes 6, then 12, then 18,
            ' matching the chunk bounds CInt computed above.
            i = i + (key.Length / 2)
        End While

        ' Forces "." as the decimal separator whatever the culture. The decryptor swaps it back to
        ' the local separator before parsing.
        Return output.ToString.Replace(",", ".")
    End Function

    ''' <summary>
    ''' Reverses ARMON64_Encrypt. It splits the numbers on "+", undoes the key arithmetic from the
    ''' last key byte back to the first, rounds, and turns every two hex digits of the result into a
    ''' character.
    ''' </summary>
    Function ARMON64_Decrypt(ByVal message As String, Optional ByVal key As String = "ARMON64-CRYPO") As String
        ' A key shorter than 6 characters returns the input as is.
        If key.Length < 6 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)
        Dim number As Double

        ' Replacing "." with the current culture's separator lets the implicit string-to-Double
        ' conversion below parse the numbers under any culture.
        message = message.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Dim numbers() As String = Split(message, "+")

        For i = 0 To numbers.Length - 1
            number = numbers(i)
            ' Runs the key bytes from last to first, applying the inverse of each encryption step:
            ' subtract for add, multiply for divide, add for subtract, and divide for multiply.
            For j = key.Length - 1 To 0 Step -1
                Select Case j Mod 4
                    Case 0
                        number -= intKey(j)
                    Case 1
                        number *= intKey(j)
                    Case 2
                        number += intKey(j)
                    Case 3
                        number /= (0.01 * intKey(j))
                End Select
            Next
            ' Rounding absorbs the floating-point error left by the divide and multiply pairs. The
            ' hex is left-padded to an even length because a leading code below 16 loses its zero
            ' inside the number.
            numbers(i) = Hex(Math.Round(number))
            If Len(numbers(i)) Mod 2 = 1 Then numbers(i) = "0" & numbers(i)
        Next

        For i = 0 To Join(numbers, "").Length - 1 Step 2
            ' Every two hex digits become one character, so "4D61" gives 77 and 97, which is "Ma".
            output.Append(Chr("&H" & Join(numbers, "").Substring(i, 2)))
        Next
        Return output.ToString
    End Function

    ''' <summary>
    ''' Uses the same chunk-to-number idea as ARMON64_Encrypt, with a three-step cycle of add,
    ''' divide and subtract, and ", " between the numbers.
    ''' </summary>
    Function AER256_Encrypt(ByVal message As String, Optional ByVal key As String = "A256-CRYPO") As String
        ' Requires at least 10 key characters. The default key has exactly 10, which gives
        ' five-character chunks.
        If key.Length < 10 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)
        Dim number As Double
        Dim msg, temp, plus As String
        Dim i, j, k As Integer
        While i < message.Length
            msg = ""
            plus = ""
            If i > 0 Then plus = ", "
            ' key.Length / 2 is exactly 5 for the default key, so each chunk covers characters i
            ' to i + 4, ten hex digits in all.
            For j = i To CInt(i + key.Length / 2) - 1
                If j < message.Length Then
                    temp = Hex(Asc(message(j)))
                    If Len(temp) = 1 Then temp = "0" & temp
                    msg = msg & temp
                End If
            Next
            number = "&H" & msg
            If Not IsNumeric(number) Then Return message

            For k = 0 To key.Length - 1
                ' The step cycle has period 3 here: successive key bytes are added, divided by and
                ' subtracted in turn.
                Select Case k Mod 3
                    Case 0
                        number = number + intKey(k)
                    Case 1
                        number = number / intKey(k)
                    Case 2
                        number = number - intKey(k)
                    Case 3
                        number = number * (0.02 * intKey(k))
                End Select
            Next
            ' Uses the default ToString and turns a comma decimal separator into ".". The numbers
            ' therefore never contain a comma, which keeps the ", " separator unambiguous.
            temp = number.ToString.Replace(",", ".")
            output.Append(plus & temp)
            ' i advances by exactly five for the default key, matching the chunk bounds above.
            i = i + (key.Length / 2)
        End While

        Return output.ToString
    End Function

    ''' <summary>
    ''' Reverses AER256_Encrypt. It splits on ", ", localizes the decimal point, undoes the
    ''' three-step key cycle from the last key byte to the first, and decodes the rounded hex into
    ''' characters.
    ''' </summary>
    Function AER256_Decrypt(ByVal message As String, Optional ByVal key As String = "A256-CRYPO") As String
        If key.Length < 10 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)

        ' Splits on the exact two-character ", " separator that the encryptor writes between
        ' numbers.
        Dim numbers() As String = Split(message, ", ")
        For i = 0 To numbers.Length - 1
            numbers(i) = numbers(i).Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Next
        For i = 0 To numbers.Length - 1
            ' Runs the key in reverse with inverse operations: subtract where the encryptor added,
            ' multiply where it divided, add where it subtracted.
            For j = key.Length - 1 To 0 Step -1
                Select Case j Mod 3
                    Case 0
                        ' numbers(i) is a String. Each compound operator converts it to Double,
                        ' computes, and stores the result back as text in the current culture,
                        ' which is why the separator was localized first.
                        numbers(i) -= intKey(j)
                    Case 1
                        numbers(i) *= intKey(j)
                    Case 2
                        numbers(i) += intKey(j)
                    Case 3
                        numbers(i) /= (0.02 * intKey(j))
                End Select
            Next
            ' Double.Parse reads the final text in the current culture, then the value is rounded
            ' and written as hex.
            numbers(i) = Hex(Math.Round(Double.Parse(numbers(i))))
            If Len(numbers(i)) Mod 2 = 1 Then numbers(i) = "0" & numbers(i)
        Next
        For i = 0 To Join(numbers, "").Length - 1 Step 2
            output.Append(Chr("&H" & Join(numbers, "").Substring(i, 2)))
        Next
        Return output.ToString
    End Function

    ''' <summary>
    ''' Cuts the message into chunks of a third of the key length: 4 characters for the 12-character
    ''' default key. It applies a four-step cycle with 0.02 scaling and writes "/" between the
    ''' numbers.
    ''' </summary>
    Function EZIP64_Encrypt(ByVal message As String, Optional ByVal key As String = "EZIP64-CRYPO") As String
        If key.Length < 10 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)
        Dim number As Double
        Dim msg, temp, plus As String
        Dim i, j, k As Integer
        While i < message.Length
            msg = ""
            plus = ""
            If i > 0 Then plus = "/"
            ' key.Length / 3 is exactly 4 for the default key, so each chunk yields at most eight
            ' hex digits.
            For j = i To CInt(i + key.Length / 3) - 1
                If j < message.Length Then
                    temp = Hex(Asc(message(j)))
                    If Len(temp) = 1 Then temp = "0" & temp
                    msg = msg & temp
                End If
            Next
            number = "&H" & msg
            If Not IsNumeric(number) Then Return message

            For k = 0 To key.Length - 1
                Select Case k Mod 4
                    Case 0
                        number = number + intKey(k)
                    Case 1
                        number = number / intKey(k)
                    Case 2
                        number = number - intKey(k)
                    Case 3
                        ' Multiplies by 0.02 times the key byte; EZIP64_Decrypt divides by the
                        ' same factor.
                        number = number * (0.02 * intKey(k))
                End Select
            Next
            temp = number.ToString.Replace(",", ".")
            output.Append(plus & temp)
            ' Moves to the next four-character chunk for the default key, in step with the bounds
            ' above.
            i = i + (key.Length / 3)
        End While

        Return output.ToString
    End Function

    ''' <summary>
    ''' Reverses EZIP64_Encrypt: splits on "/", undoes the four-step key cycle in reverse order,
    ''' rounds, and decodes each hex pair into a character.
    ''' </summary>
    Function EZIP64_Decrypt(ByVal message As String, Optional ByVal key As String = "EZIP64-CRYPO") As String
        If key.Length < 10 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)

        Dim numbers() As String = Split(message, "/")
        For i = 0 To numbers.Length - 1
            numbers(i) = numbers(i).Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Next
        For i = 0 To numbers.Length - 1
            For j = key.Length - 1 To 0 Step -1
                Select Case j Mod 4
                    Case 0
                        numbers(i) -= intKey(j)
                    Case 1
                        numbers(i) *= intKey(j)
                    Case 2
                        numbers(i) += intKey(j)
                    Case 3
                        ' Divides by the same 0.02 times the key byte that the encryptor
                        ' multiplied by.
                        numbers(i) /= (0.02 * intKey(j))
                End Select
            Next
            numbers(i) = Hex(Math.Round(Double.Parse(numbers(i))))
            If Len(numbers(i)) Mod 2 = 1 Then numbers(i) = "0" & numbers(i)
        Next
        For i = 0 To Join(numbers, "").Length - 1 Step 2
            output.Append(Chr("&H" & Join(numbers, "").Substring(i, 2)))
        Next
        Return output.ToString
    End Function
    ''' <summary>
    ''' Uses the same chunk-to-number scheme with a sixth of the key length per chunk, a three-step
    ''' add, divide and subtract cycle, and ", " between numbers. With the 16-character default key,
    ''' CInt(i + 2.67) and the Integer rounding of i give three-character chunks: characters 0 to 2,
    ''' then 3 to 5, and so on.
    ''' </summary>
    Function OKTO3_Encrypt(ByVal message As String, Optional ByVal key As String = "PASS:OKTO3-CRYPO") As String
        If key.Length < 10 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)
        Dim number As Double
        Dim msg, temp, plus As String
        Dim i, j, k As Integer
        While i < message.Length
            msg = ""
            plus = ""
            If i > 0 Then plus = ", "
            ' For i = 0 the upper bound is CInt(2.67) - 1 = 2, and for i = 3 it is CInt(5.67) - 1
            ' = 5.
            For j = i To CInt(i + key.Length / 6) - 1
                If j < message.Length Then
                    temp = Hex(Asc(message(j)))
                    If Len(temp) = 1 Then temp = "0" & temp
                    msg = msg & temp
                End If
            Next
            number = "&H" & msg
            If Not IsNumeric(number) Then Return message

            For k = 0 To key.Length - 1
                Select Case k Mod 3
                    Case 0
                        number = number + intKey(k)
                    Case 1
                        number = number / intKey(k)
                    Case 2
                        number = number - intKey(k)
                    Case 3
                        number = number * (500.005 * intKey(k))
                End Select
            Next
            temp = number.ToString.Replace(",", ".")
            output.Append(plus & temp)
            ' Adding 2.67 to an Integer rounds, so i steps 0, 3, 6, keeping chunks contiguous and
            ' non-overlapping.
            i = i + (key.Length / 6)
        End While

        Return output.ToString
    End Function

    ''' <summary>
    ''' Reverses OKTO3_Encrypt: splits on ", ", localizes the decimal point, undoes the three-step
    ''' cycle from the last key byte to the first, then decodes the rounded hex.
    ''' </summary>
    Function OKTO3_Decrypt(ByVal message As String, Optional ByVal key As String = "PASS:OKTO3-CRYPO") As String
        If key.Length < 10 Then Return message

        Dim output As New System.Text.StringBuilder
        Dim intKey() As Byte = System.Text.Encoding.UTF8.GetBytes(key)

        Dim numbers() As String = Split(message, ", ")
        For i = 0 To numbers.Length - 1
            numbers(i) = numbers(i).Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Next
        For i = 0 To numbers.Length - 1
            For j = key.Length - 1 To 0 Step -1
                ' The cycle here must be the same period-3 cycle as the encryptor's, or each
                ' number would be undone with the wrong operations.
                Select Case j Mod 3
                    Case 0
                        numbers(i) -= intKey(j)
                    Case 1
                        numbers(i) *= intKey(j)
                    Case 2
                        numbers(i) += intKey(j)
                    Case 3
                        numbers(i) /= (0.02 * intKey(j))
                End Select
            Next
            numbers(i) = Hex(Math.Round(Double.Parse(numbers(i))))
            If Len(numbers(i)) Mod 2 = 1 Then numbers(i) = "0" & numbers(i)
        Next
        For i = 0 To Join(numbers, "").Length - 1 Step 2
            output.Append(Chr("&H" & Join(numbers, "").Substring(i, 2)))
        Next
        Return output.ToString
    End Function

    ''' <summary>
    ''' Caesar rotation of ASCII letters by rotcode positions, keeping their case; all other
    ''' characters pass through. endecrypt sets the direction, so this one function serves for both
    ''' encoding and decoding.
    ''' </summary>
    Function RotXEncode(ByVal InputText As String) As String
        Dim LetterASC As Integer
        Dim TextSoFar As String = ""
        Dim TempChar As Char
        Dim shift As Integer = rotcode Mod 26
        ' Decoding rotates forward by the complement. rotcode 3 gives shift 23, and 'a' becomes (0
        ' + 23) Mod 26, which is 'x'; this undoes 'x' becoming (23 + 3) Mod 26, which is 'a'. A
        ' shift of 0 becomes 26, which the Mod below folds back to 0.
        If Not endecrypt Then shift = 26 - shift
        For X = 0 To InputText.Length - 1
            TempChar = InputText(X)
            LetterASC = Asc(TempChar)
            ' Lowercase letters are reduced to 0 to 25, shifted, wrapped with Mod 26, and moved
            ' back to the 97 to 122 range.
            If LetterASC >= 97 And LetterASC <= 122 Then
                LetterASC = (LetterASC - 97 + shift) Mod 26 + 97
            ElseIf LetterASC >= 65 And LetterASC <= 90 Then
                LetterASC = (LetterASC - 65 + shift) Mod 26 + 65
            End If
            TextSoFar = TextSoFar & ChrW(LetterASC)
        Next X

        RotXEncode = TextSoFar
    End Function
    ''' <summary>
    ''' Selects the AER-256 scheme. Its key is built in, so the separator, hex checkbox, rotation
    ''' and key inputs are all disabled. CheckedChanged also fires when the button is unchecked, and
    ''' this handler does not test Checked.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        mode = "AER-256"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects OKTO; like the other built-in-key schemes, it uses none of the optional inputs.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton4.CheckedChanged
        mode = "OKTO"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects EZIP, with every optional input disabled.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton5.CheckedChanged
        mode = "EZIP"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects ARMON, with every optional input disabled.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton6.CheckedChanged
        mode = "ARMON"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects ZARA, which needs only the text.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton7.CheckedChanged
        mode = "ZARA"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects standard Base64, which needs only the text.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton8.CheckedChanged
        mode = "BASE"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton9.CheckedChanged
        mode = "FERON"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton10.CheckedChanged
        mode = "GILA"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton11.CheckedChanged
        mode = "ATOM"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton17.CheckedChanged
        mode = "ESAB"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton13.CheckedChanged
        mode = "TRIPO"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton15.CheckedChanged
        mode = "ZONG"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton16.CheckedChanged
        mode = "HAZZ"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects the character-code mode and enables the separator box and the hex checkbox, the two
    ''' inputs ASCII_Encode and ASCII_Decode read.
    ''' </summary>
    Private Sub RadioButton18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton18.CheckedChanged
        mode = "ASCII"
        TextBox2.Enabled = True
        CheckBox1.Enabled = True
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects RotX and enables NumericUpDown1, whose value reaches RotXEncode through rotcode.
    ''' </summary>
    Private Sub RadioButton19_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton19.CheckedChanged
        mode = "RotX"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = True
        TextBox3.Enabled = False
    End Sub

    Private Sub RadioButton20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton20.CheckedChanged
        mode = "Simple"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects RC4 and enables TextBox3, which Button1 passes as the password.
    ''' </summary>
    Private Sub RadioButton21_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton21.CheckedChanged
        mode = "RC4"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = True
    End Sub

    ''' <summary>
    ''' Selects XOR and enables TextBox3 as the repeating key.
    ''' </summary>
    Private Sub RadioButton22_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton22.CheckedChanged
        mode = "XOR"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = True
    End Sub

    Private Sub RadioButton12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton12.CheckedChanged
        mode = "TIGO"
        TextBox2.Enabled = False
        CheckBox1.Enabled = False
        NumericUpDown1.Enabled = False
        TextBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Switches to encryption and relabels Button1. Since RotXEncode reads endecrypt, this also
    ''' sets the rotation direction.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        MsgBox("Encryption Activated")
        endecrypt = True
        Button1.Text = "Encrypt"
    End Sub

    ''' <summary>
    ''' Switches to decryption and relabels Button1. The next Button1 press uses the decrypt branch,
    ''' and RotX rotates backwards.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        MsgBox("Decryption Activated")
        endecrypt = False
        Button1.Text = "Decrypt"
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Shows the about form through VB's default-instance reference; the call does not wait for
        ' it to close.
        AboutBox1.Show()
    End Sub

End Class
