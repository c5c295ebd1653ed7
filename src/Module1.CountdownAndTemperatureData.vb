' Builds hex-text command strings for two display items, a countdown timer and a
' temperature/humidity readout, from fixed-position digits in DataRTF_Data and the RTF sections
' tagged "[DT00]", "[TE00]" and "[HU00]". Each builder appends two-digit hex fields, pads its
' header to 44 characters, appends "FF", then appends the TDW_Data output for a rendered bitmap.
' P_Text renders text into a 640x16 bitmap and leaves the rendered width in DTH_Text_Long, so
' callers must read that value straight after each P_Text call. Both builders also set the shared
' TDW_color, TDW_ci, TDW_Acton and TDW_StopTimer values.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO.Ports
Imports System.Drawing.Text
Imports System.Management
Partial Module Module1

    ''' <summary>
    ''' Fields are read by position from LP = 10. Characters 10–23 give the start time, as year (4
    ''' digits), then month, day, hour, minute and second, held in tyear, tmonth, TimeYear, TimeDay,
    ''' TimeMonth and k. Characters 24–37 give the end time in ty2…MM3, and character 38 gives the
    ''' mode flag.
    ''' </summary>
    Public Function DTimer_data(ByVal LED_No As Int16) As String
        Dim j, flag, TimeYear, TimeMonth, TimeDay, Bcolor(0) As Int16
        Dim BitMap_T, BitMap_a, BitMap_b, BitMap_c, BitMap_d As System.Drawing.Bitmap
        DTimer_data = ""
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
        Dim Str1, Str_T, time_long, tt1, tt2 As String
        Dim Booom, Booom1, Booom2, Booom_Long As Short
        Dim TeHu_str1, i, T1, T2, TT3, TT4 As String
        Dim DTimer_Length3, DTimer_Length2 As Int16
        Dim DTimer_scr, DTimer_As, DTimer_AM, DTimer_BM, DTimer_CM, DTimer_DM As Int16
        Dim TDW_X2, TeHu_PIC, TDW_long As Int16

        Dim k, tyear, tmonth, tDay As Int16
        Dim data, str33, DTimer_str2, DTimer_str3, DTimer_str4 As String
        Dim time1, time2, time3 As Date
        Dim LP As Int16 = 10
        tyear = Val(Mid(DataRTF_Data, LP, 4))
        tmonth = Val(Mid(DataRTF_Data, LP + 4, 2))
        TimeYear = Val(Mid(DataRTF_Data, LP + 6, 2))
        TimeDay = Val(Mid(DataRTF_Data, LP + 8, 2))
        TimeMonth = Val(Mid(DataRTF_Data, LP + 10, 2))
        k = Val(Mid(DataRTF_Data, LP + 12, 2))
        Dim ty2, TY3, MM2, DD2, hh2, MM3 As Int16
        ty2 = Val(Mid(DataRTF_Data, LP + 14, 4))
        TY3 = Val(Mid(DataRTF_Data, LP + 18, 2))
        MM2 = Val(Mid(DataRTF_Data, LP + 20, 2))
        DD2 = Val(Mid(DataRTF_Data, LP + 22, 2))
        hh2 = Val(Mid(DataRTF_Data, LP + 24, 2))
        MM3 = Val(Mid(DataRTF_Data, LP + 26, 2))
        time1 = "2010-1-1 00:00:00"
        ' The strings are converted to Date implicitly under Option Strict Off, for example
        ' "2025-5-3 8:0:0".
        time2 = tyear & "-" & tmonth & "-" & TimeYear & " " & TimeDay & ":" & TimeMonth & ":" & k
        time3 = ty2 & "-" & TY3 & "-" & MM2 & " " & DD2 & ":" & hh2 & ":" & MM3
        Str1 = ""

        flag = Val(Mid(DataRTF_Data, LP + 28, 1))
        ' The leading space is a placeholder that the width byte replaces further down, so the
        ' header becomes width byte, then "0" & flag, then the date bytes.
        DTimer_str2 = " "
        DTimer_str2 += "0" & flag

        i = ""
        Str33 = ""

        ' In mode 1, the count is the seconds from now to the end time, clamped at 0, and the
        ' end-time fields are sent. Otherwise it is the full start-to-end span while now lies in
        ' that window, else 0, and the start-time fields are sent.
        If flag = 1 Then
            time_long = DateDiff(Microsoft.VisualBasic.DateInterval.Second, Now, time3)
            If time_long < 0 Then time_long = 0
            ' Mid takes digits 3–4 of the four-digit year, so 2025 gives "25", which becomes hex
            ' "19".
            Str1 = Mid(ty2, 3, 2)
            If Val(Str1) < 16 Then
                ' Each field becomes two hex digits, with a leading zero below 16. For example, 9
                ' gives "09" and 30 gives "1E".
                Str33 = 0 & Hex(Val(Str1))
            Else
                Str33 = Hex(Val(Str1))
            End If
            DTimer_str2 += Str33

            If TY3 < 16 Then
                Str33 = 0 & Hex(TY3)
            Else
                Str33 = Hex(TY3)
            End If
            DTimer_str2 += Str33

            If MM2 < 16 Then
                Str33 = 0 & Hex(MM2)
            Else
                Str33 = Hex(MM2)
            End If
            DTimer_str2 += Str33

            If DD2 < 16 Then
                Str33 = 0 & Hex(DD2)
            Else
                Str33 = Hex(DD2)
            End If
            DTimer_str2 += Str33

            If hh2 < 16 Then
                Str33 = 0 & Hex(hh2)
            Else
                Str33 = Hex(hh2)
            End If
            DTimer_str2 += Str33

            If MM3 < 16 Then
                Str33 = 0 & Hex(MM3)
            Else
                Str33 = Hex(MM3)
            End If
            DTimer_str2 += Str33

        Else
            If Now < time3 And time2 <= Now Then
                time_long = DateDiff(Microsoft.VisualBasic.DateInterval.Second, time2, time3)
            Else
                time_long = 0
            End If
            Str1 = Mid(tyear, 3, 2)
            If Val(Str1) < 16 Then
                Str33 = 0 & Hex(Val(Str1))
            Else
                Str33 = Hex(Val(Str1))
            End If
            DTimer_str2 += Str33

            If tmonth < 16 Then
                Str33 = 0 & Hex(tmonth)
            Else
                Str33 = Hex(tmonth)
            End If
            DTimer_str2 += Str33

            If TimeYear < 16 Then
                Str33 = 0 & Hex(TimeYear)
            Else
                Str33 = Hex(TimeYear)
            End If
            DTimer_str2 += Str33

            If TimeDay < 16 Then
                Str33 = 0 & Hex(TimeDay)
            Else
                Str33 = Hex(TimeDay)
            End If
            DTimer_str2 += Str33

            If TimeMonth < 16 Then
                Str33 = 0 & Hex(TimeMonth)
            Else
                Str33 = Hex(TimeMonth)
            End If
            DTimer_str2 += Str33
            If k < 16 Then
                Str33 = 0 & Hex(k)
            Else
                Str33 = Hex(k)
            End If
            DTimer_str2 += Str33

        End If

        ' The seconds are left-padded to 8 hex digits. For example, 3600 gives "E10", which
        ' becomes "00000E10".
        Str33 = Hex(Val(time_long))
        T1 = ""
        If Len(Str33) < 8 Then

            For m As Int16 = 1 To 8 - Len(Str33)
                T1 = T1 & "0"
            Next
        End If
        T1 += Str33

        DTimer_str2 += T1

        ' The option digits are read from characters 39, 40, 42 and then 41, so they are emitted
        ' in that order. TDW_color is the last one plus 1.
        DTimer_As = Val(Mid(DataRTF_Data, LP + 29, 1))
        DTimer_str2 += "0" & DTimer_As

        DTimer_BM = Val(Mid(DataRTF_Data, LP + 30, 1))
        DTimer_str2 += "0" & DTimer_BM
        DTimer_CM = Val(Mid(DataRTF_Data, LP + 32, 1))
        DTimer_str2 += "0" & DTimer_CM
        DTimer_As = Val(Mid(DataRTF_Data, LP + 31, 1))
        DTimer_str2 += "0" & DTimer_As
        TDW_color = DTimer_As + 1

        ' The colour digit at character 45 maps 0 to yellow, 1 to red and 2 to lime; any other
        ' value stays yellow.
        DTimer_As = Val(Mid(DataRTF_Data, LP + 35, 1))
        Dim Bcolor1 As System.Drawing.Color = System.Drawing.Color.Yellow
        If DTimer_As = 0 Then Bcolor1 = System.Drawing.Color.Yellow
        If DTimer_As = 1 Then Bcolor1 = System.Drawing.Color.Red
        If DTimer_As = 2 Then Bcolor1 = System.Drawing.Color.Lime
        BitMap_T = P_Text(Data_RTF_Find(DataRTF_Data, "[DT00]"), Bcolor1)

        ' DTH_Text_Long here holds the width that P_Text just measured for the [DT00] text.
        TDW_long = DTH_Text_Long

        ' The width in pixels divided by 4, as two hex digits, fills the placeholder. For example,
        ' 100 px gives 25, which gives "19".
        If TDW_long \ 4 < 16 Then
            TeHu_str1 = "0" & Hex(TDW_long \ 4)
        Else
            TeHu_str1 = Hex(TDW_long \ 4)
        End If
        DTimer_str2 = Replace(DTimer_str2, " ", TeHu_str1)

        ' The language code comes from the LanguageFile path: Simplified Chinese is "00",
        ' Traditional Chinese is "01", and anything else is "02".
        str33 = "02"
        If InStr(LanguageFile, "Simplified Chinese.ini") Then
            str33 = "00"
        ElseIf InStr(LanguageFile, "Traditional Chinese.ini") Then
            str33 = "01"
        ElseIf InStr(LanguageFile, "English.ini") Then
            str33 = "02"
        End If
        DTimer_str2 += str33

        ' For a header shorter than 44, 44 - Length Mod 44 equals 44 - Length, so 40 characters
        ' get 4 zeros. Longer headers are left as they are.
        If DTimer_str2.Length < 44 Then
            For i1 As Int16 = 1 To 44 - DTimer_str2.Length Mod 44
                DTimer_str2 += "0"
            Next
        End If

        DTimer_str2 += "FF"
        ' From here flag is reused as the pixel width passed to TDW_Data.
        flag = 0
        time_long = ""
        Booom_Long = DtimerForm.DTimer_long(LED_No)

        ' This rounds the shared DTH_Text_Long up to a multiple of 4, so 101 becomes 104. The
        ' header byte above used the unrounded value.
        If Not (DTH_Text_Long Mod 4 = 0) Then
            DTH_Text_Long += 4 - DTH_Text_Long Mod 4
        End If
        Booom_Long += DTH_Text_Long
        ' If the per-LED value plus the text width fits in LED_X, one page of LED_X + 2 is used,
        ' with the stop time taken from characters 43–44. Otherwise the width is rounded up to
        ' whole LED_X pages. For example, with LED_X 64 and a total of 150, that gives 3 pages and
        ' a width of 194.
        If Booom_Long <= LED_X Then
            flag = LED_X + 2
            TDW_ci = 1
            TDW_Acton = 98
            TDW_StopTimer = Val(Mid(DataRTF_Data, LP + 33, 2))
        Else
            If (Booom_Long Mod LED_X) = 0 Then
                flag = LED_X * (Booom_Long \ LED_X) + 2
                TDW_ci = Booom_Long \ LED_X
            Else
                flag = LED_X * (Booom_Long \ LED_X + 1) + 2
                TDW_ci = Booom_Long \ LED_X + 1

            End If
            TDW_Acton = 99
            TDW_StopTimer = 0
        End If
        ' The bitmap data follows the "FF" terminator.
        Str33 = TDW_Data(BitMap_T, flag)
        DTimer_str2 += Str33
        Return DTimer_str2
    End Function
    ''' <summary>
    ''' Uses LP = 11. Character 10 selects the mode: 0 shows both readings, 1 temperature only and 2
    ''' humidity only. Character 11 selects the unit: 0 is Celsius and anything else Fahrenheit.
    ''' TeHu_str1 starts with a space placeholder followed by a six-digit code for the mode.
    ''' </summary>
    Public Function TeHu__data(ByVal LED_No As Int16) As String
        Dim j, flag, TimeYear, TimeMonth, TimeDay, Bcolor(0) As Int16
        Dim BitMap_T1, BitMap_a, BitMap_b, BitMap_c, BitMap_d As System.Drawing.Bitmap
        Dim Str1, Str_T As String

        Dim TeHu_str1 As String = " "

        Dim Str33 As String
        Dim T1 As String = ""

        Dim T2 As String = ""
        Dim T3 As String = ""
        Dim DTimer_Length3, DTimer_Length2 As Int16
        Dim DTimer_scr, DTimer_As As Int16
        Dim font As System.Drawing.Font
        Dim g As System.Drawing.Graphics
        Dim TDWX, Head, Text1, Tu, Br As Int16
        Dim TDW11 As String
        Dim BitMap_11, BitMap_22, BitMap_33 As System.Drawing.Bitmap
        Dim LP As Int16 = 11
        Dim TeHu_Val As Integer = Val(Mid(DataRTF_Data, LP, 1))

        Select Case CInt(Val(Mid(DataRTF_Data, LP - 1, 1)))
            Case 0
                TeHu_Val = Val(Mid(DataRTF_Data, LP, 1))
                If TeHu_Val = 0 Then
                    T2 += T1 + "+25℃ " + T3 + " 60%"
                    TeHu_str1 += "542048"
                Else
                    TimeYear = 77
                    T2 += T1 + "+" & TimeYear & "℉ " + T3 + "60%"
                    TeHu_str1 += "742048"
                End If

            Case 1
                TeHu_Val = Val(Mid(DataRTF_Data, LP, 1))
                If TeHu_Val = 0 Then
                    T2 += T1 + "+25℃"
                    TeHu_str1 += "540000"
                Else
                    TimeYear = 77
                    T2 += T1 + "+" & TimeYear & "℉"
                    TeHu_str1 += "740000"
                End If
            Case 2
                T2 += T3 + "60%"
                TeHu_str1 += "000048"
        End Select

        ' The colour digit at character 14 maps to yellow, red or lime as in the countdown
        ' builder, and TDW_color is set to the digit plus 1.
        TeHu_Val = Val(Mid(DataRTF_Data, LP + 3, 1))
        TDW_color = TeHu_Val + 1

        font = New System.Drawing.Font("Arial", 11)
        Dim Bcolor1 As System.Drawing.Color = System.Drawing.Color.Yellow
        If TeHu_Val = 0 Then Bcolor1 = System.Drawing.Color.Yellow
        If TeHu_Val = 1 Then Bcolor1 = System.Drawing.Color.Red
        If TeHu_Val = 2 Then Bcolor1 = System.Drawing.Color.Lime

        Str1 = ""
        Str_T = ""
        ' The two rendered sections are combined on this black 640x16 canvas, which is what gets
        ' sent.
        BitMap_11 = New System.Drawing.Bitmap(640, 16)
        g = System.Drawing.Graphics.FromImage(BitMap_11)
        BitMap_22 = P_Text(Data_RTF_Find(DataRTF_Data, "[TE00]"), Bcolor1)
        ' Each P_Text call overwrites DTH_Text_Long, so the temperature width is saved here before
        ' the humidity text is rendered.
        TDWX = DTH_Text_Long
        Str1 = Data_RTF_Find(DataRTF_Data, "[TE00]")

        BitMap_33 = P_Text(Data_RTF_Find(DataRTF_Data, "[HU00]"), Bcolor1)
        Str_T = Data_RTF_Find(DataRTF_Data, "[HU00]")

        Head = DTH_Text_Long

        ' Under Option Strict Off the number is searched as the text "20". Only the mode-0 codes
        ' contain it, so both images are drawn, with humidity placed 48 px after the temperature
        ' width. The mode-1 codes contain "54" or "74", so temperature is drawn; any other case
        ' draws humidity.
        Text1 = InStr(TeHu_str1, 20)
        g.Clear(System.Drawing.Color.Black)

        If Text1 <> 0 Then
            g.DrawImage(BitMap_22, 0, 0)
            g.DrawImage(BitMap_33, TDWX + 48, 0)
        Else
            If InStr(TeHu_str1, 74) <> 0 Or InStr(TeHu_str1, 54) <> 0 Then
                g.DrawImage(BitMap_22, 0, 0)
            Else
                g.DrawImage(BitMap_33, 0, 0)
            End If
        End If
        g.Dispose()
        TDW11 = ""

        ' Two width bytes, temperature/4 then humidity/4, replace the placeholder. For example,
        ' widths of 40 and 24 px give "0A06".
        If TDWX \ 4 < 16 Then
            TDW11 = "0" & Hex(TDWX \ 4)
        Else
            TDW11 = Hex(TDWX \ 4)
        End If

        If Head \ 4 < 16 Then
            TDW11 = TDW11 & "0" & Hex(Head \ 4)
        Else
            TDW11 += Hex(Head \ 4)
        End If

        TeHu_str1 = Replace(TeHu_str1, " ", TDW11)
        ' Characters 16–17 and then 18–19 are decimal pairs converted to two hex digits each; Hex
        ' converts the string implicitly.
        Str33 = Mid(DataRTF_Data, LP + 5, 2)
        If Val(Str33) < 16 Then
            Str33 = "0" & Hex(Str33)
        Else
            Str33 = Hex(Str33)
        End If
        TeHu_str1 += Str33
        Str33 = Mid(DataRTF_Data, LP + 7, 2)
        If Val(Str33) < 16 Then
            Str33 = "0" & Hex(Str33)
        Else
            Str33 = Hex(Str33)
        End If
        TeHu_str1 += Str33
        If TeHu_str1.Length < 44 Then
            For i As Int16 = 1 To 44 - TeHu_str1.Length Mod 44
                TeHu_str1 += "0"
            Next
        End If

        TeHu_str1 += "FF"
        Dim TDW_X2, TeHu_PIC, TDW_long As Int16
        TDW_X2 = 0
        Str33 = ""
        ' The total is the temperature width plus the humidity width plus the per-LED value. The
        ' comparison is strictly less than LED_X here, so an exact fit takes the multi-page
        ' branch. The one-page stop time comes from characters 12–13.
        TeHu_PIC = TeHuForm.TeHu__long(LED_No)
        TeHu_PIC = TDWX + Head + TeHu_PIC
        If TeHu_PIC < LED_X Then
            TDW_X2 = LED_X + 2
            TDW_ci = 1
            TDW_Acton = 98
            TDW_StopTimer = Val(Mid(DataRTF_Data, LP + 1, 2))
        Else

            If (TeHu_PIC Mod LED_X) = 0 Then
                TDW_X2 = LED_X * (TeHu_PIC \ LED_X) + 2
                TDW_ci = TeHu_PIC \ LED_X
            Else
                TDW_X2 = LED_X * (TeHu_PIC \ LED_X + 1) + 2
                TDW_ci = TeHu_PIC \ LED_X + 1

            End If
            TDW_StopTimer = 0
            TDW_Acton = 99

        End If
        TeHu_str1 += TDW_Data(BitMap_11, TDW_X2)

        Return TeHu_str1
    End Function

    ''' <summary>
    ''' Estimates the pixel width of a string. ℃ and ℉ count 8, any character for which Asc returns
    ''' a negative value counts 16, and every other character counts 8, so "+25℃" gives 32.
    ''' </summary>
    Public Function Text_Qu(ByVal str As String) As Int16
        Text_Qu = 0
        Dim i As Int16
        For i = 1 To Len(str)
            If Mid(str, i, 1) = "℃" Or Mid(str, i, 1) = "℉" Then
                Text_Qu += 8
            Else
                If Asc(Mid(str, i, 1)) < 0 Then
                    Text_Qu += 16
                Else
                    Text_Qu += 8
                End If

            End If
        Next
    End Function
    '==================文本转位图====================================================================================
    Public Function P_Text(ByVal Rtfstr As String, ByVal Bcolor As System.Drawing.Color) As System.Drawing.Bitmap
        ' Marks D_Ppp as 1.
        Dim a1 As Boolean = False
        Dim ss1 As String
        Dim j As Int16 = 0
        Dim Font1 As System.Drawing.Font
        Dim P1, P2 As Drawing.Point
        Dim g As System.Drawing.Graphics
        Dim Tsize, Tsize2 As Drawing.Size
        Dim Head, i, n2 As Int16

        Dim flags As System.Windows.Forms.TextFormatFlags

        P_Text = New System.Drawing.Bitmap(640, 16)
        g = System.Drawing.Graphics.FromImage(P_Text)
        D_Ppp = 1
        ' A space is appended, then all the text is recoloured to Bcolor in Arial 12, replacing
        ' the colours and fonts in the RTF. The trailing space is measured and counted in the
        ' final width.
        MainForm.PilText.Rtf = Rtfstr
        MainForm.PilText.SelectionStart = MainForm.PilText.TextLength
        MainForm.PilText.SelectedText = " "
        MainForm.PilText.SelectAll()
        MainForm.PilText.SelectionColor = Bcolor
        MainForm.PilText.SelectionFont = New System.Drawing.Font("Arial", 12)
        g.Clear(System.Drawing.Color.Black)
        ' A single character means the input was empty, since only the appended space is there. It
        ' is checked for blank, and a blank returns a black bitmap with the width set to 0.
        If MainForm.PilText.TextLength = 1 Then
            ss1 = Mid(MainForm.PilText.Text, 1, 1)
            If ss1 = " " Or ss1 = "" Then
                DTH_Text_Long = 0
                g.Dispose()
                Exit Function
            End If
        End If

        P1.X = 0 '文本的起始X位置
        P1.Y = 2    '文本的起始Y位置
        n2 = MainForm.PilText.TextLength
        For i = 0 To MainForm.PilText.TextLength - 1
            MainForm.PilText.SelectionStart = i
            MainForm.PilText.SelectionLength = 1

            flags = TextFormatFlags.WordBreak Or TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter
            ' The font is rebuilt in pixel units at the selection size plus 3, so the Arial 12
            ' above renders at 15 px.
            Font1 = New Drawing.Font(MainForm.PilText.SelectionFont.Name, MainForm.PilText.SelectionFont.Size + 3, MainForm.PilText.SelectionFont.Style, System.Drawing.GraphicsUnit.Pixel)

            P2 = New Drawing.Point(P1.X, P1.Y)
            Tsize2 = System.Windows.Forms.TextRenderer.MeasureText(g, "D", Font1)
            ' Measuring "D" plus the character and subtracting the width of "D" alone removes the
            ' padding TextRenderer adds around a string. That difference is the advance added to
            ' P1.X.
            Tsize = System.Windows.Forms.TextRenderer.MeasureText(g, "D" + MainForm.PilText.SelectedText, Font1)

            ' Characters are drawn only when their colour is red, lime or yellow. Because of the
            ' recolouring above, that depends on the Bcolor the caller passed.
            If MainForm.PilText.SelectionColor = System.Drawing.Color.Red Or MainForm.PilText.SelectionColor = System.Drawing.Color.Lime Or MainForm.PilText.SelectionColor = System.Drawing.Color.Yellow Then
                ' Characters with a positive Asc value sit at y 0, others at y 2, and the
                ' descender letters y, j, g, p and q at y -1.
                If Asc(MainForm.PilText.SelectedText) > 0 Then
                    P2.Y = 0
                Else
                    P2.Y = 2
                End If

                If MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "j" Or MainForm.PilText.SelectedText = "g" Or MainForm.PilText.SelectedText = "p" Or MainForm.PilText.SelectedText = "q" Then P2.Y = -1

                ss1 = MainForm.PilText.SelectedText

                ' Each glyph is drawn 2 px left of the pen, and "j" moves the pen 1 px right
                ' first. The letters v, w, x, y (either case) and A get 1 extra px of advance.
                If MainForm.PilText.SelectedText = "j" Then P2.X = P2.X + 1 : P1.X += 1
                Dim ERR1 As Boolean = False
                If P1.X = 0 Then
                    P2.X = P2.X - 2
                Else
                    P2.X = P2.X - 2
                End If
                If ss1 = "v" Or ss1 = "V" Or ss1 = "w" Or ss1 = "W" Or ss1 = "x" Or ss1 = "X" Or ss1 = "y" Or ss1 = "Y" Or ss1 = "A" Then
                    P1.X = P1.X + 1
                End If
                System.Windows.Forms.TextRenderer.DrawText(g, MainForm.PilText.SelectedText, Font1, P2, MainForm.PilText.SelectionColor)

                P1.X += (Tsize.Width - Tsize2.Width)
            End If
            Font1.Dispose()
        Next
        g.Dispose()
        ' The final pen position is the rendered width that the callers read from DTH_Text_Long.
        DTH_Text_Long = P1.X
    End Function
    ''' <summary>
    ''' Draws str1 onto a new bitmap x pixels wide and 18 high, starting 2 px left of the edge. The
    ''' Graphics object is disposed, and the bitmap is returned to the caller.
    ''' </summary>
    Public Function TDW_PIC(ByVal x As Int16, ByVal str1 As String, ByVal font As Drawing.Font, ByVal brush As Drawing.Brush) As System.Drawing.Bitmap
        Dim g As Drawing.Graphics
        Dim p1 As New Drawing.Point(-2, 0)
        Dim p2, p3 As Drawing.Point
        TDW_PIC = New Bitmap(x, 18)
        g = Graphics.FromImage(TDW_PIC)
        g.DrawString(str1, font, brush, p1)
        g.Dispose()

    End Function

End Module
