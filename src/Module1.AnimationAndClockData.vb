' Builds the hex strings sent to the LED display for three kinds of content: a scrolling animated
' text, a clock text with its format codes, and a second clock layout. Each function reads fixed
' character positions and tagged sections of the shared DataRTF_Data string and loads text into
' MainForm controls. It then renders bitmaps through helper forms, P_Text or P_Text_DS, and
' converts them with TDW_Data or TDW_Data_DS. The functions write the shared TDW_ci, Timer_data
' also writes TDW_Acton and TDW_StopTimer, and DTH_Text_Long is read after each text render, with
' Timer_data rounding it in place. Time_Data_String translates each format token for Timer_data.
Partial Module Module1

    ''' <summary>
    ''' Produces one animation as hex text. Every frame is rendered to a bitmap and cut into 16 row
    ''' strings, and the result holds all frames' row 0, then all frames' row 1, and so on.
    ''' </summary>
    Public Function TxTGif_data(ByVal LED_No) As String
        Dim a As System.Drawing.Font
        Dim a_imag As System.Drawing.Bitmap
        Dim MaxTXTGif_Long As Short
        Dim pi, pii As Short
        Dim Font_Data() As String
        Dim spacer As Boolean

        Dim positionstart_Long, positionstart_ci, LED_X_Long As Short

        Dim OUT_Data As String
        Dim FontView_Left, FontView_Width, FontView_Right As Short

        Dim C_Text As String
        C_Text = ""
        TxTGif_data = ""
        ' TDW_ci is reset here and incremented once per rendered frame, so it ends equal to the
        ' frame count.
        TDW_ci = 0

        MainForm.TextBox1.Width = 30 + LED_X


        LED_X_Long = 0


        ' Characters 10, 11 and 12 are checked in that order, so the last one holding 1 wins; with
        ' both 11 and 12 set, LED_X_Long becomes 2.
        If Val(Mid(DataRTF_Data, 10, 1)) = 1 Then LED_X_Long = 0
        If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then LED_X_Long = 1
        If Val(Mid(DataRTF_Data, 12, 1)) = 1 Then LED_X_Long = 2
        FontView_Right = Val(Mid(DataRTF_Data, 13, 2)) - 8
        FontView_Left = Val(Mid(DataRTF_Data, 13, 2)) - 8
        FontView_Width = Val(Mid(DataRTF_Data, 15, 2)) - 8
        ' Font size is the two digits at position 19 plus 6, e.g. "10" gives 16.
        a = New Font(FONT_Find(Data_RTF_Find(DataRTF_Data, "[GTFONT]")), Val(Mid(DataRTF_Data, 19, 2)) + 6)

        MainForm.TextBox1.Font = a
        MainForm.TextBox1.Text = Data_RTF_Find(DataRTF_Data, "[GTEXT]")

        ' Only indexes 0 to 15 are filled, one per display row.
        ReDim Font_Data(16)
        For i As Integer = 0 To 15
            Font_Data(i) = ""
        Next i
        pi = 0
        pii = 0
        spacer = False
        positionstart_ci = 0
        MaxTXTGif_Long = My.Forms.TXTgifForm.TxTGif_Long()
        positionstart_Long = 0
        Dim nnn As Double

        ' The mode in characters 17-18 sets the frame count from the character count. With two
        ' characters, mode 1 gives 15*2+10*2 = 50 frames and mode 0 gives 30+20+56 = 106. Any
        ' other mode leaves the count at 0, and the function returns an empty string.
        nnn = Val(Mid(DataRTF_Data, 17, 2))
        If nnn = 0 Then positionstart_Long = 30 + (MaxTXTGif_Long * 10) + (MaxTXTGif_Long * 28)
        If nnn = 1 Then positionstart_Long = MaxTXTGif_Long * 15 + (MaxTXTGif_Long * 10)
        If nnn = 2 Then positionstart_Long = MaxTXTGif_Long * 14 + (MaxTXTGif_Long * 10)
        If nnn = 3 Then positionstart_Long = MaxTXTGif_Long * 24 + (MaxTXTGif_Long * 10)
        If nnn = 4 Then positionstart_Long = MaxTXTGif_Long * 44 + (MaxTXTGif_Long * 10)
        If nnn = 5 Then positionstart_Long = (MaxTXTGif_Long * 20) + (MaxTXTGif_Long * 10) + 22
        If nnn = 6 Then positionstart_Long = (MaxTXTGif_Long * 28) + (MaxTXTGif_Long * 10) + 28
        ' In every mode, pi is the scroll offset within a character, pii picks the character, and
        ' positionstart_ci counts pause frames: while it is nonzero pi is frozen, and once it
        ' passes 10 it resets and scrolling resumes.
        For positionstart As Integer = 1 To positionstart_Long
            Dim nn As Double
            nn = Val(Mid(DataRTF_Data, 17, 2))

            'Modern Mini
            If nn = 0 Then
                ' pi climbs each frame, and at 15 the first character is selected. At 30, pi drops
                ' to 1 and the pause counter starts, holding pi at 1 for about ten frames before
                ' restarting at 2. spacer makes the next pii step wait for the following multiple
                ' of 15, and when pii passes the last character it returns to 0.
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pii = 0 Then
                    If pi Mod 15 = 0 Then
                        pii = pii + 1
                    End If
                Else
                    If spacer = True Then
                        If pi Mod 15 = 0 Then
                            pii = pii + 1
                            spacer = False
                        End If
                    End If
                End If
                If pi Mod 30 = 0 Then
                    pi = 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 0
                        spacer = False
                    Else
                        spacer = True
                    End If
                End If
                If pii <> 0 And pi = 1 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 1
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    pi = 2
                End If
            End If
            ' Multi Mini
            If nn = 1 Then
                ' pii starts at 1, and pi climbs to 15 and holds there until the counter passes
                ' 10, which sets spacer. The next frame's pi of 16 then moves to the next
                ' character, wrapping to 1 after the last, and restarts pi at 1.
                If pii = 0 Then
                    pii = 1
                End If
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pi Mod 16 = 0 And spacer = True Then
                    pi = 1
                    pii = pii + 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 1
                    End If
                    spacer = False
                End If
                If pi = 15 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 15
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    spacer = True
                    pi = 15
                End If

            End If
            ' Size 1
            If nn = 2 Then
                ' Same pattern as the previous mode, holding at 14 and stepping on multiples of
                ' 15.
                If pii = 0 Then
                    pii = 1
                End If
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pi Mod 15 = 0 And spacer = True Then
                    pi = 1
                    pii = pii + 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 1
                    End If
                    spacer = False
                End If
                If pi = 14 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 14
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    spacer = True
                    pi = 14
                End If
            End If
            ' Size2
            If nn = 3 Then
                ' The hold here is at pi 12, midway, after which pi keeps climbing to 25, so each
                ' character scrolls in, pauses and scrolls out before pii steps on.
                If pii = 0 Then
                    pii = 1
                End If
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pi Mod 25 = 0 Then
                    pi = 1
                    pii = pii + 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 1
                    End If
                End If
                If pi = 12 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 12
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    pi = 12
                End If
            End If
            ' Size3
            If nn = 4 Then
                ' Same scroll-in, pause, scroll-out pattern, pausing at 22 and stepping at 45.
                If pii = 0 Then
                    pii = 1
                End If
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pi Mod 45 = 0 Then
                    pi = 1
                    pii = pii + 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 1
                    End If

                End If
                If pi = 22 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 22
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    pi = 22
                End If
            End If
            'Mix 2
            If nn = 5 Then
                ' Same logic as the first mode, with a period of 22 and a character step at each
                ' multiple of 11.
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pii = 0 Then
                    If pi Mod 11 = 0 Then
                        pii = pii + 1
                    End If
                Else
                    If spacer = True Then
                        If pi Mod 11 = 0 Then
                            pii = pii + 1
                            spacer = False
                        End If
                    End If
                End If
                If pi Mod 22 = 0 Then
                    pi = 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 0
                        spacer = False
                    Else
                        spacer = True
                    End If
                End If

                If pii <> 0 And pi = 1 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 1
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    pi = 2
                End If
            End If
            ' Mix 3
            If nn = 6 Then
                ' pii stays 0 until pi first reaches 29. From then on, each wrap to pi 1 moves to
                ' the next character, back to 1 after the last, and holds pi at 1 until the
                ' counter passes 10.
                If positionstart_ci = 0 Then
                    pi = pi + 1
                End If
                If pi Mod 29 = 0 Then
                    pi = 1
                    pii = pii + 1
                    If pii = MaxTXTGif_Long + 1 Then
                        pii = 1
                    End If
                    spacer = False
                End If
                If pi = 1 And pii <> 0 Then
                    positionstart_ci = positionstart_ci + 1
                    pi = 1
                End If
                If positionstart_ci > 10 Then
                    positionstart_ci = 0
                    pi = 1
                End If
            End If
            ' The colour index is the digit at position 21 passed through Colord, and the mode is
            ' passed again alongside the position values.
            a_imag = My.Forms.TXTgifForm.TxT_Gif_Paly2_BMP(pi, pii, MaxTXTGif_Long, pi, LED_X_Long, a, FontView_Left, FontView_Width, Colord(Val(Mid(DataRTF_Data, 21, 1))), Val(Mid(DataRTF_Data, 17, 2)))

            OUT_Data = ""
            OUT_Data = TDW_Data(a_imag, LED_X)
            For j As Integer = 0 To 15
                ' Each row takes LED_X/4*2 characters of OUT_Data; with LED_X = 64 that is 32
                ' characters, row j starting at j*32+1.
                Font_Data(j) = Font_Data(j) + Mid(OUT_Data, ((j * LED_X / 4 * 2) + 1), (LED_X / 4 * 2))
            Next j
            TDW_ci = TDW_ci + 1
        Next positionstart
        ' Rows are joined in order 0 to 15, so a consumer must split by row, each row holding
        ' TDW_ci frame slices.
        TxTGif_data = ""
        For i As Integer = 0 To 15
            TxTGif_data = TxTGif_data & Font_Data(i)
        Next i
        Return TxTGif_data
    End Function


    ' Find Sub
    Function Time_Data_String(ByVal str As String) As String
        Dim TxT_Gif_Data As String
        Dim A As String

        TxT_Gif_Data = ""
        A = str
        Select Case A
            Case "Y" : TxT_Gif_Data = "79"
            Case "y" : TxT_Gif_Data = "59"
            Case "M" : TxT_Gif_Data = "4D"
            Case "m" : TxT_Gif_Data = "6D"
            Case "D" : TxT_Gif_Data = "64"
            Case "W" : TxT_Gif_Data = "77"
            Case "w" : TxT_Gif_Data = "57"
            Case "H" : TxT_Gif_Data = "48"
            Case "h" : TxT_Gif_Data = "68"
            Case "F" : TxT_Gif_Data = "66"
            Case "S" : TxT_Gif_Data = "73"
            Case "J1" : TxT_Gif_Data = "0506"
            Case "J2" : TxT_Gif_Data = "0708"
            Case "J3" : TxT_Gif_Data = "090A"
            Case "J4" : TxT_Gif_Data = "0B0C0D0E"
            Case "J5" : TxT_Gif_Data = "01"
            Case "J6" : TxT_Gif_Data = "04"
            Case "J7" : TxT_Gif_Data = "03"
            Case "J8" : TxT_Gif_Data = "02"
            Case "J9" : TxT_Gif_Data = "00"
        End Select

        Time_Data_String = TxT_Gif_Data

    End Function
    ''' <summary>
    ''' Builds the clock header followed by the text image. The header is the format codes, led by
    ''' the text width in 4-column units, ended by FF and zero-padded to 46 characters.
    ''' </summary>
    Public Function Timer_data(ByVal LED_No As Short) As String
        Dim colour As Drawing.Color
        Dim Timer_text As String
        Dim Timer_text_Ser As String
        Dim LED_Timer_Long As Short
        Dim a_imag As System.Drawing.Bitmap
        Dim A As Integer
        Dim Text_Long As Short
        Dim MaxTimer_Long As Short
        Dim C_Text As String
        Timer_data = ""
        Dim IMAGE_DATA As String
        IMAGE_DATA = ""
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[TX00]")
        Timer_text = MainForm.Timer_text.Text
        ' Colour Function
        A = Val(Mid(DataRTF_Data, 21, 1))
        colour = Color.Yellow
        If A = 0 Then colour = Color.Yellow
        If A = 1 Then colour = Color.Red
        If A = 2 Then colour = Color.Lime
        ' Time Function
        Dim JAA As String
        Dim JB As String
        C_Text = " "

        JAA = Data_RTF_Find(DataRTF_Data, "[TXTGS]")
        ' A J consumes the next character too, by advancing the loop counter inside the For, so
        ' "J3H" yields the tokens J3 and H.
        For i As Integer = 1 To JAA.Length
            Timer_text_Ser = Mid(JAA, i, 1)
            If Timer_text_Ser = "J" Then
                i = i + 1
                Timer_text_Ser = Timer_text_Ser & Mid(JAA, i, 1)
            End If
            C_Text = C_Text & Time_Data_String(Timer_text_Ser)
        Next i
        ' DTH_Text_Long is read right after P_Text renders the text, before the rounding below
        ' changes it in place.
        a_imag = P_Text(Data_RTF_Find(DataRTF_Data, "[TX00]"), colour)
        Text_Long = DTH_Text_Long

        ' This is the width in 4-column units as two hex digits, e.g. 40 gives "0A" and 100 gives
        ' "19".
        If Text_Long \ 4 < 16 Then
            JB = "0" & Hex(Text_Long \ 4)
        Else
            JB = Hex(Text_Long \ 4)
        End If
        ' Every code from Time_Data_String is hex digits, so the leading space placeholder is the
        ' one replaced.
        C_Text = Replace(C_Text, " ", JB)
        ' Rounds the shared width up to a multiple of 4, e.g. 38 becomes 40, and the rounded value
        ' stays in DTH_Text_Long.
        If DTH_Text_Long Mod 4 <> 0 Then
            DTH_Text_Long = DTH_Text_Long + (4 - (DTH_Text_Long Mod 4))
        End If
        MaxTimer_Long = DTH_Text_Long + My.Forms.TimerForm.Timer_Long(LED_No)
        Dim ix As Short
        ix = 0
        LED_Timer_Long = MaxTimer_Long
        ' Content that fits one screen gets one page, with action 98 and the stop time from
        ' position 19. Wider content gets as many whole screens as needed, with action 99. For
        ' example, LED_X 64 and 150 columns gives 150 Mod 64 = 22, so 3 pages and ix = 194.
        If LED_Timer_Long <= LED_X Then
            ix = LED_X + 2
            TDW_ci = 1
            TDW_Acton = 98
            TDW_StopTimer = Val(Mid(DataRTF_Data, 19, 2))
        Else
            If LED_Timer_Long Mod LED_X = 0 Then
                ix = (LED_X * (LED_Timer_Long \ LED_X)) + 2
                TDW_ci = LED_Timer_Long \ LED_X
            Else
                ix = (LED_X * (LED_Timer_Long \ LED_X + 1)) + 2
                TDW_ci = LED_Timer_Long \ LED_X + 1
            End If
            TDW_Acton = 99
            TDW_StopTimer = 0
        End If

        IMAGE_DATA = TDW_Data(a_imag, ix)
        C_Text = C_Text & "FF"
        ' Pads with zeros to exactly 46 characters, since 46 - len Mod 46 equals 46 - len when len
        ' is below 46; a header already 46 or longer is left as is.
        If C_Text.Length < 46 Then
            For i As Short = 1 To (46 - C_Text.Length Mod 46)
                C_Text = C_Text & "0"
            Next i

        End If
        Timer_data = C_Text
        Timer_data = Timer_data & IMAGE_DATA

        Return Timer_data

    End Function
    ''' <summary>
    ''' Builds the second clock layout: a header of two-hex-digit fields, then 16 zeros and the
    ''' image from TDW_Data_DS.
    ''' </summary>
    Public Function DTimer_dataDS(ByVal LED_No As Short) As String
        Dim colour As Drawing.Color
        Dim Timer_text_A As String
        Dim Timer_text As String
        Dim a_imag As System.Drawing.Bitmap
        Dim A, NLED As Integer
        Dim Text_Long As Integer

        Dim DT_Image_Data As String

        Dim DT_Data As String
        DT_Data = ""
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
        Timer_text = MainForm.Timer_text.Text
        Timer_text_A = ""
        DT_Data = "70"
        ' Colour Function
        A = Val(Mid(DataRTF_Data, 45, 1))
        ' Each setting is one character read as 0 to 9 and prefixed with 0 to form a two-digit
        ' field.
        DT_Data = DT_Data & "0" & A
        colour = Color.Yellow
        If A = 0 Then colour = Color.Yellow
        If A = 1 Then colour = Color.Red
        If A = 2 Then colour = Color.Lime
        DT_Data = DT_Data & "0" & Val(Mid(DataRTF_Data, 48, 1))
        ' Time Function
        a_imag = P_Text_DS(Data_RTF_Find(DataRTF_Data, "[DT00]"), colour)
        Text_Long = DTH_Text_Long
        DT_Data = DT_Data & "0" & Val(Mid(DataRTF_Data, 47, 1))

        ' Adds 128 columns when the digit at position 47 is 0 and 64 for any other value, giving
        ' the total width NLED.
        If Val(Mid(DataRTF_Data, 47, 1)) = 0 Then
            Text_Long = Text_Long + (1 * 128)
        ElseIf Val(Mid(DataRTF_Data, 47, 1)) = 1 Then
            Text_Long = Text_Long + (1 * 64)
        ElseIf Val(Mid(DataRTF_Data, 47, 1)) = 2 Then
            Text_Long = Text_Long + (1 * 64)
        Else
            Text_Long = Text_Long + (1 * 64)
        End If
        NLED = Text_Long
        ' The page count is NLED divided by LED_X, rounded up. For example, width 100 with digit 1
        ' gives NLED 164, and with LED_X 64 that is 3 pages, written "03".
        Text_Long = NLED \ LED_X
        If Not (NLED Mod LED_X = 0) Then
            Text_Long = Text_Long + 1
        End If

        DT_Image_Data = TDW_Data_DS(a_imag, Text_Long)

        If Text_Long < 16 Then
            DT_Data = DT_Data & "0" & Hex(Text_Long)
        Else
            DT_Data = DT_Data & Hex(Text_Long)
        End If
        ' Positions 49 to 56 become eight further one-digit fields.
        DT_Data = DT_Data & "0" & Val(Mid(DataRTF_Data, 49, 1)) & "0" & Val(Mid(DataRTF_Data, 50, 1)) _
        & "0" & Val(Mid(DataRTF_Data, 51, 1)) & "0" & Val(Mid(DataRTF_Data, 52, 1)) _
        & "0" & Val(Mid(DataRTF_Data, 53, 1)) & "0" & Val(Mid(DataRTF_Data, 54, 1)) _
        & "0" & Val(Mid(DataRTF_Data, 55, 1)) & "0" & Val(Mid(DataRTF_Data, 56, 1))
        ' The unrounded width in 4-column units, e.g. 100 gives "19".
        Text_Long = DTH_Text_Long \ 4

        If Text_Long < 16 Then
            DT_Data = DT_Data & "0" & Hex(Text_Long)
        Else
            DT_Data = DT_Data & Hex(Text_Long)
        End If
        ' NLED is written as four hex digits for values below 4096, e.g. 164 gives "00A4".
        If (NLED < 16) Then
            DT_Data = DT_Data & "000" & Hex(NLED)
        ElseIf (NLED < 256) Then
            DT_Data = DT_Data & "00" & Hex(NLED)
        Else
            DT_Data = DT_Data & "0" & Hex(NLED)
        End If
        DT_Data = DT_Data & "0000000000000000" & DT_Image_Data

        Return DT_Data

    End Function

End Module
