' Reads an ADIF logbook line by line, joins lines into one QSO record at each <EOR> marker, pulls
' tag values out of each record at fixed offsets, and tallies worked and confirmed DXCC entities,
' CQ zones and US states, both overall and for each band. Each tally is a pair of form fields: a
' newline-joined string of codes already counted, and a number that grows only when a code not yet
' found in that string is appended. All values pass between steps through form-level fields, not
' parameters: a record goes through the year filter, then field extraction, then the band switch,
' then CheckQSO, and once the file ends ShowTable displays the results. Apart from strWAS, none of
' the tallies or lists are cleared in this method, so they start from whatever values the fields
' hold when it is called.
Partial Public Class Form1
    Inherits Form

    Private Sub ReadADIF()

        ' Cleared so the first record never sees a state left over from an earlier run.
        strWAS = ""

        ' The log is read through file number 1 with the Visual Basic file functions, which EOF,
        ' LineInput and FileClose below also use.
        Try
            FileOpen(1, FileADIF, OpenMode.Input)
        Catch ex As Exception
            ' Any failure to open ends the method here, before the year combo, the label or the
            ' table are touched.
            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")
            Exit Sub
        End Try


        ' Blank lines are skipped; any other line without <EOR> is saved in strTemp2 until a line
        ' holding <EOR> completes the record.
        While Not EOF(1)  'read the file from beginning to end 1 line is 1 QSO

            strTemp = LineInput(1)
            ' Empty lines are skipped without being added to the pending record.
            If strTemp = "" Then
                Continue While
            End If

            ' The <EOR> check uses text comparison, so "<eor>" written in lower case also ends a
            ' record.
            If InStr(strTemp, "<EOR>", CompareMethod.Text) = 0 Then

                ' A line containing "Logs generated " is kept in strInfo and later shown after the
                ' file title in Label2.
                If InStr(strTemp, "Logs generated ") Then
                    strInfo = strTemp
                End If

                'endOfRecord does not found
                strTemp2 = strTemp2 + strTemp
                ' The pending text is joined without a separator, so a record spread over several
                ' lines becomes one string that the InStr searches below scan as a whole.
                Continue While

            End If

            ' The pending lines plus this final line make up the record, and strTemp2 is emptied
            ' so the next record starts fresh.
            strLine = strTemp2 + strTemp ' This is one QSO record
            strTemp2 = ""

            ' Reset here because the submode is only set when a SUBMODE tag exists, so without
            ' this a record lacking one would keep the previous record's submode.
            strSubmode = "" 'Start with empty strubmode

            ' Year
            posYear = InStr(strLine, "<QSO_DATE:8:D>")
            ' "<QSO_DATE:8:D>" is 14 characters, so the value begins at posYear + 14 and its first
            ' four characters are the year: "<QSO_DATE:8:D>20230115" gives "2023".
            strYear = Mid(strLine, posYear + 14, 4)
            ' A year is added to ComboBox2 whenever it differs from the year added last, which
            ' gives one entry for each run of consecutive records in the same year.
            If tempYear = "" Then   'Populate the combo box with the year
                tempYear = strYear
                ComboBox2.Items.Add(tempYear)
            Else
                If strYear <> tempYear Then
                    tempYear = strYear
                    ComboBox2.Items.Add(tempYear)
                End If
            End If

            ' The year list is filled before this filter, so every year in the log shows up in the
            ' combo even while only one year is being counted.
            If CheckBox1.Checked = True Then
                If strYear <> selectedYear Then
                    ' Skipped records are left out of every tally, out of CheckQSO and out of
                    ' _recordCount.
                    Continue While ' Record not for the selected Year
                End If
            End If


            'Call
            posCall = InStr(strLine, "<CALL:")
            ' "<CALL:" is 6 characters, so posCall + 6 is the first length digit; a ">" one
            ' character later means a one-digit length and a value starting at posCall + 8, as in
            ' "<CALL:5>K1ABC", otherwise the length has two digits and the value starts at posCall
            ' + 9.
            If Mid(strLine, posCall + 7, 1) = ">" Then
                lenCall = Val(Mid(strLine, posCall + 6, 1))
                strCall = Mid(strLine, posCall + 8, lenCall)
            Else
                lenCall = Val(Mid(strLine, posCall + 6, 2))
                strCall = Mid(strLine, posCall + 9, lenCall)
            End If


            'QSL received
            posQSL = InStr(strLine, "<QSL_RCVD:1>Y")
            ' A record counts as confirmed below when either of these exact "Y" tags is found,
            ' paper QSL or LoTW.
            posLOTW = InStr(strLine, "<LOTW_QSL_RCVD:1>Y")

            'DXCC
            posDXCC = InStr(strLine, "<DXCC:")
            ' Only one length digit is read and the value is taken from posDXCC + 8, so a record
            ' is handled correctly only when its DXCC tag looks like "<DXCC:n>".
            lenDXCC = Val(Mid(strLine, posDXCC + 6, 1))
            strDXCC = Mid(strLine, posDXCC + 8, lenDXCC)

            ' Codes are padded to three digits so every list holds one form of each code:
            ' "<DXCC:1>1" gives "001" and "<DXCC:2>21" gives "021", while a lone "0" stays "0".
            If lenDXCC = 1 And strDXCC <> "0" Then
                strDXCC = "00" & strDXCC
            ElseIf lenDXCC = 2 Then
                strDXCC = "0" & strDXCC
            End If

            ' A code counts as already seen when InStr finds it anywhere in the accumulated list;
            ' the same membership check is used for every list below.
            If InStr(tempDXCCTotalAll, strDXCC) = 0 Then   'DXCC Worked
                tempDXCCTotalAll = tempDXCCTotalAll & strDXCC & vbNewLine
                numDXCCTotalAll = numDXCCTotalAll + 1
            End If

            strWAZ = ""
            posWAZ = InStr(strLine, "<CQZ:")  'WAZ
            If posWAZ <> 0 Then
                ' "<CQZ:" is 5 characters, so the length digit sits at posWAZ + 5 and the value at
                ' posWAZ + 7.
                lenWAZ = Val(Mid(strLine, posWAZ + 5, 1))
                ' One-digit zones get a leading zero, so "<CQZ:1>5" gives "05", and zone "0"
                ' leaves strWAZ empty so it is never counted; any other length takes two
                ' characters, as in "<CQZ:2>14" giving "14".
                If lenWAZ = 1 Then
                    If Mid(strLine, posWAZ + 7, 1) <> "0" Then
                        strWAZ = "0" & Mid(strLine, posWAZ + 7, 1)
                    End If
                Else
                    strWAZ = Mid(strLine, posWAZ + 7, 2)
                End If
            End If

            ' An empty strWAZ, from a missing tag or zone 0, is kept out of both the worked and
            ' the confirmed zone lists.
            If strWAZ <> "" And InStr(tempWAZTotalAll, strWAZ) = 0 Then 'WAZ Worked
                tempWAZTotalAll = tempWAZTotalAll & strWAZ & vbNewLine
                numWAZTotalAll = numWAZTotalAll + 1
            End If

            ' Confirmed totals use the same padded codes as the worked totals, so for each code
            ' the confirmed list is filled by the same records that also add to the worked list.
            If posQSL <> 0 Or posLOTW <> 0 Then
                If InStr(tempDXCCcfdTotalAll, strDXCC) = 0 Then  'DXCC Confirmed
                    tempDXCCcfdTotalAll = tempDXCCcfdTotalAll & strDXCC & vbNewLine
                    numDXCCcfdTotalAll = numDXCCcfdTotalAll + 1
                End If
                If strWAZ <> "" And InStr(tempWAZcfdTotalAll, strWAZ) = 0 Then  'WAZ Confirmed
                    tempWAZcfdTotalAll = tempWAZcfdTotalAll & strWAZ & vbNewLine
                    numWAZcfdTotalAll = numWAZcfdTotalAll + 1
                End If
            End If

            ' States are read only for these three DXCC codes; every other record gets an empty
            ' strWAS so the band sections never count a state left from an earlier record.
            If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                'WAS
                strWAS = ""
                posWAS = InStr(strLine, "<STATE:2>")
                If posWAS <> 0 Then
                    ' "<STATE:2>" is 9 characters, so the two state letters begin at posWAS + 9;
                    ' they are upper-cased so "ny" and "NY" share one list entry.
                    strWAS = Mid(strLine, posWAS + 9, 2)
                    strWAS = UCase(strWAS)
                    ' "DC" is counted under "MD", so a DC contact adds to the MD entry and never
                    ' makes an entry of its own.
                    If strWAS = "DC" Then
                        strWAS = "MD"
                    End If
                End If

                ' States follow the same pattern as zones: listed and counted once when first
                ' worked, and once more in the confirmed list when a QSL or LoTW tag is present.
                If strWAS <> "" And InStr(tempWASTotalAll, strWAS) = 0 Then 'WAS Worked
                    tempWASTotalAll = tempWASTotalAll & strWAS & vbNewLine
                    numWASTotalAll = numWASTotalAll + 1
                End If

                If posQSL <> 0 Or posLOTW <> 0 Then  'WAS Confirmed
                    If strWAS <> "" And InStr(tempWAScfdTotalAll, strWAS) = 0 Then
                        tempWAScfdTotalAll = tempWAScfdTotalAll & strWAS & vbNewLine
                        numWAScfdTotalAll = numWAScfdTotalAll + 1
                    End If
                End If

            Else
                ' Clearing here keeps the state lists limited to records with one of the three
                ' codes above.
                strWAS = ""
            End If

            'WAC (Not used in STScore)
            posWAC = InStr(strLine, "<CONT:2>")
            ' strWAC is set only when a two-letter CONT tag exists and otherwise keeps the value
            ' from an earlier record; it is used nowhere else in this method.
            If posWAC <> 0 Then
                lenWAC = 2
                strWAC = Mid(strLine, posWAC + 8, 2)
            End If

            'Band
            posBand = InStr(strLine, "<BAND:")
            ' Band uses one length digit and a value at posBand + 8, then is lower-cased so
            ' "<BAND:3>20M" gives "20m" and matches the Case labels below.
            lenBand = Val(Mid(strLine, posBand + 6, 1))
            strBand = Mid(strLine, posBand + 8, lenBand)
            strBand = LCase(strBand)

            'Mode
            posMode = InStr(strLine, "<MODE:")
            ' Mode is read the same way as band but keeps its case, which the exact "MFSK" check
            ' below relies on.
            lenMode = Val(Mid(strLine, posMode + 6, 1))
            strMode = Mid(strLine, posMode + 8, lenMode)

            'Submode
            posSubmode = InStr(strLine, "<SUBMODE:")
            If posSubmode <> 0 Then
                ' "<SUBMODE:" is 9 characters, so the length digit is at posSubmode + 9 and the
                ' value at posSubmode + 11.
                lenSubmode = Val(Mid(strLine, posSubmode + 9, 1))
                strSubmode = Mid(strLine, posSubmode + 11, lenSubmode)
            End If

            ' A record logged as mode MFSK with submode FT4 is reported with mode FT4.
            If strMode = "MFSK" And strSubmode = "FT4" Then strMode = "FT4"

            ' Each listed band repeats the same six steps on its own fields: count the QSO, then
            ' the worked and confirmed DXCC, zone and state lists; an edit to one band usually has
            ' to be repeated in all the others.
            Select Case strBand
                Case "160m"
                    ' This counts every QSO on the band, repeats included, unlike the per-band
                    ' lists, which count each code once.
                    num160All = num160All + 1 'worked QSO on 160m

                    If InStr(tempDXCC160All, strDXCC) = 0 Then 'DXCC worked on 160m
                        tempDXCC160All = tempDXCC160All & strDXCC & vbNewLine
                        numDXCC160All = numDXCC160All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 160m
                        If InStr(tempDXCCcfd160All, strDXCC) = 0 Then
                            tempDXCCcfd160All = tempDXCCcfd160All & strDXCC & vbNewLine
                            numDXCCcfd160All = numDXCCcfd160All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ160All, strWAZ) = 0 Then 'WAZ worked on 160m
                        tempWAZ160All = tempWAZ160All & strWAZ & vbNewLine
                        numWAZ160All = numWAZ160All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 160m
                        If strWAZ <> "" And InStr(tempWAZcfd160All, strWAZ) = 0 Then
                            tempWAZcfd160All = tempWAZcfd160All & strWAZ & vbNewLine
                            numWAZcfd160All = numWAZcfd160All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS160All, strWAS) = 0 Then  'WAS Worked on 160m
                        tempWAS160All = tempWAS160All & strWAS & vbNewLine
                        numWAS160All = numWAS160All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 160m
                        If strWAS <> "" And InStr(tempWAScfd160All, strWAS) = 0 Then
                            tempWAScfd160All = tempWAScfd160All & strWAS & vbNewLine
                            numWAScfd160All = numWAScfd160All + 1
                        End If
                    End If

                Case "80m"
                    num80All = num80All + 1 'worked QSO on 80m

                    If InStr(tempDXCC80All, strDXCC) = 0 Then 'DXCC worked on 80m
                        tempDXCC80All = tempDXCC80All & strDXCC & vbNewLine
                        numDXCC80All = numDXCC80All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 80m
                        If InStr(tempDXCCcfd80All, strDXCC) = 0 Then
                            tempDXCCcfd80All = tempDXCCcfd80All & strDXCC & vbNewLine
                            numDXCCcfd80All = numDXCCcfd80All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ80All, strWAZ) = 0 Then 'WAZ worked on 80m
                        tempWAZ80All = tempWAZ80All & strWAZ & vbNewLine
                        numWAZ80All = numWAZ80All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 80m
                        If strWAZ <> "" And InStr(tempWAZcfd80All, strWAZ) = 0 Then
                            tempWAZcfd80All = tempWAZcfd80All & strWAZ & vbNewLine
                            numWAZcfd80All = numWAZcfd80All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS80All, strWAS) = 0 Then  'WAS worked on 80m
                        tempWAS80All = tempWAS80All & strWAS & vbNewLine
                        numWAS80All = numWAS80All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 80m
                        If strWAS <> "" And InStr(tempWAScfd80All, strWAS) = 0 Then
                            tempWAScfd80All = tempWAScfd80All & strWAS & vbNewLine
                            numWAScfd80All = numWAScfd80All + 1
                        End If
                    End If
                Case "40m"
                    num40All = num40All + 1 'worked QSO on 40m

                    If InStr(tempDXCC40All, strDXCC) = 0 Then 'DXCC worked on 40m
                        tempDXCC40All = tempDXCC40All & strDXCC & vbNewLine
                        numDXCC40All = numDXCC40All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 40m
                        If InStr(tempDXCCcfd40All, strDXCC) = 0 Then
                            tempDXCCcfd40All = tempDXCCcfd40All & strDXCC & vbNewLine
                            numDXCCcfd40All = numDXCCcfd40All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ40All, strWAZ) = 0 Then 'WAZ worked on 40m
                        tempWAZ40All = tempWAZ40All & strWAZ & vbNewLine
                        numWAZ40All = numWAZ40All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 40m
                        If strWAZ <> "" And InStr(tempWAZcfd40All, strWAZ) = 0 Then
                            tempWAZcfd40All = tempWAZcfd40All & strWAZ & vbNewLine
                            numWAZcfd40All = numWAZcfd40All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS40All, strWAS) = 0 Then  'WAS worked on 40m
                        tempWAS40All = tempWAS40All & strWAS & vbNewLine
                        numWAS40All = numWAS40All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 40m
                        If strWAS <> "" And InStr(tempWAScfd40All, strWAS) = 0 Then
                            tempWAScfd40All = tempWAScfd40All & strWAS & vbNewLine
                            numWAScfd40All = numWAScfd40All + 1
                        End If
                    End If
                Case "30m"
                    num30All = num30All + 1 'worked QSO on 30m

                    If InStr(tempDXCC30All, strDXCC) = 0 Then 'DXCC worked on 30m
                        tempDXCC30All = tempDXCC30All & strDXCC & vbNewLine
                        numDXCC30All = numDXCC30All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 30m
                        If InStr(tempDXCCcfd30All, strDXCC) = 0 Then
                            tempDXCCcfd30All = tempDXCCcfd30All & strDXCC & vbNewLine
                            numDXCCcfd30All = numDXCCcfd30All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ30All, strWAZ) = 0 Then 'WAZ worked on 30m
                        tempWAZ30All = tempWAZ30All & strWAZ & vbNewLine
                        numWAZ30All = numWAZ30All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 30m
                        If strWAZ <> "" And InStr(tempWAZcfd30All, strWAZ) = 0 Then
                            tempWAZcfd30All = tempWAZcfd30All & strWAZ & vbNewLine
                            numWAZcfd30All = numWAZcfd30All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS30All, strWAS) = 0 Then  'WAS worked on 30m
                        tempWAS30All = tempWAS30All & strWAS & vbNewLine
                        numWAS30All = numWAS30All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 30m
                        If strWAS <> "" And InStr(tempWAScfd30All, strWAS) = 0 Then
                            tempWAScfd30All = tempWAScfd30All & strWAS & vbNewLine
                            numWAScfd30All = numWAScfd30All + 1
                        End If
                    End If
                Case "20m"
                    num20All = num20All + 1 'worked QSO on 20m

                    If InStr(tempDXCC20All, strDXCC) = 0 Then 'DXCC worked on 20m
                        tempDXCC20All = tempDXCC20All & strDXCC & vbNewLine
                        numDXCC20All = numDXCC20All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 20m
                        If InStr(tempDXCCcfd20All, strDXCC) = 0 Then
                            tempDXCCcfd20All = tempDXCCcfd20All & strDXCC & vbNewLine
                            numDXCCcfd20All = numDXCCcfd20All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ20All, strWAZ) = 0 Then 'WAZ worked on 20m
                        tempWAZ20All = tempWAZ20All & strWAZ & vbNewLine
                        numWAZ20All = numWAZ20All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 20m
                        If strWAZ <> "" And InStr(tempWAZcfd20All, strWAZ) = 0 Then
                            tempWAZcfd20All = tempWAZcfd20All & strWAZ & vbNewLine
                            numWAZcfd20All = numWAZcfd20All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS20All, strWAS) = 0 Then  'WAS worked on 20m
                        tempWAS20All = tempWAS20All & strWAS & vbNewLine
                        numWAS20All = numWAS20All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 20m
                        If strWAS <> "" And InStr(tempWAScfd20All, strWAS) = 0 Then
                            tempWAScfd20All = tempWAScfd20All & strWAS & vbNewLine
                            numWAScfd20All = numWAScfd20All + 1
                        End If
                    End If

                Case "17m"
                    num17All = num17All + 1 'worked QSO on 17m

                    If InStr(tempDXCC17All, strDXCC) = 0 Then 'DXCC worked on 17m
                        tempDXCC17All = tempDXCC17All & strDXCC & vbNewLine
                        numDXCC17All = numDXCC17All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 17m
                        If InStr(tempDXCCcfd17All, strDXCC) = 0 Then
                            tempDXCCcfd17All = tempDXCCcfd17All & strDXCC & vbNewLine
                            numDXCCcfd17All = numDXCCcfd17All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ17All, strWAZ) = 0 Then 'WAZ worked on 17m
                        tempWAZ17All = tempWAZ17All & strWAZ & vbNewLine
                        numWAZ17All = numWAZ17All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 17m
                        If strWAZ <> "" And InStr(tempWAZcfd17All, strWAZ) = 0 Then
                            tempWAZcfd17All = tempWAZcfd17All & strWAZ & vbNewLine
                            numWAZcfd17All = numWAZcfd17All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS17All, strWAS) = 0 Then  'WAS worked on 17m
                        tempWAS17All = tempWAS17All & strWAS & vbNewLine
                        numWAS17All = numWAS17All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 17m
                        If strWAS <> "" And InStr(tempWAScfd17All, strWAS) = 0 Then
                            tempWAScfd17All = tempWAScfd17All & strWAS & vbNewLine
                            numWAScfd17All = numWAScfd17All + 1
                        End If
                    End If
                Case "15m"
                    num15All = num15All + 1 'worked QSO on 15m

                    If InStr(tempDXCC15All, strDXCC) = 0 Then 'DXCC worked on 15m
                        tempDXCC15All = tempDXCC15All & strDXCC & vbNewLine
                        numDXCC15All = numDXCC15All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 15m
                        If InStr(tempDXCCcfd15All, strDXCC) = 0 Then
                            tempDXCCcfd15All = tempDXCCcfd15All & strDXCC & vbNewLine
                            numDXCCcfd15All = numDXCCcfd15All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ15All, strWAZ) = 0 Then 'WAZ worked on 15m
                        tempWAZ15All = tempWAZ15All & strWAZ & vbNewLine
                        numWAZ15All = numWAZ15All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 15m
                        If strWAZ <> "" And InStr(tempWAZcfd15All, strWAZ) = 0 Then
                            tempWAZcfd15All = tempWAZcfd15All & strWAZ & vbNewLine
                            numWAZcfd15All = numWAZcfd15All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS15All, strWAS) = 0 Then  'WAS worked on 15m
                        tempWAS15All = tempWAS15All & strWAS & vbNewLine
                        numWAS15All = numWAS15All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 15m
                        If strWAS <> "" And InStr(tempWAScfd15All, strWAS) = 0 Then
                            tempWAScfd15All = tempWAScfd15All & strWAS & vbNewLine
                            numWAScfd15All = numWAScfd15All + 1
                        End If
                    End If

                Case "12m"
                    num12All = num12All + 1 'worked QSO on 12m

                    If InStr(tempDXCC12All, strDXCC) = 0 Then 'DXCC worked on 12m
                        tempDXCC12All = tempDXCC12All & strDXCC & vbNewLine
                        numDXCC12All = numDXCC12All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 12m
                        If InStr(tempDXCCcfd12All, strDXCC) = 0 Then
                            tempDXCCcfd12All = tempDXCCcfd12All & strDXCC & vbNewLine
                            numDXCCcfd12All = numDXCCcfd12All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ12All, strWAZ) = 0 Then 'WAZ worked on 12m
                        tempWAZ12All = tempWAZ12All & strWAZ & vbNewLine
                        numWAZ12All = numWAZ12All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 12m
                        If strWAZ <> "" And InStr(tempWAZcfd12All, strWAZ) = 0 Then
                            tempWAZcfd12All = tempWAZcfd12All & strWAZ & vbNewLine
                            numWAZcfd12All = numWAZcfd12All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS12All, strWAS) = 0 Then  'WAS worked on 12m
                        tempWAS12All = tempWAS12All & strWAS & vbNewLine
                        numWAS12All = numWAS12All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 12m
                        If strWAS <> "" And InStr(tempWAScfd12All, strWAS) = 0 Then
                            tempWAScfd12All = tempWAScfd12All & strWAS & vbNewLine
                            numWAScfd12All = numWAScfd12All + 1
                        End If
                    End If

                Case "10m"
                    num10All = num10All + 1 'worked QSO on 10m

                    If InStr(tempDXCC10All, strDXCC) = 0 Then 'DXCC worked on 10m
                        tempDXCC10All = tempDXCC10All & strDXCC & vbNewLine
                        numDXCC10All = numDXCC10All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 10m
                        If InStr(tempDXCCcfd10All, strDXCC) = 0 Then
                            tempDXCCcfd10All = tempDXCCcfd10All & strDXCC & vbNewLine
                            numDXCCcfd10All = numDXCCcfd10All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ10All, strWAZ) = 0 Then 'WAZ worked on 10m
                        tempWAZ10All = tempWAZ10All & strWAZ & vbNewLine
                        numWAZ10All = numWAZ10All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 10m
                        If strWAZ <> "" And InStr(tempWAZcfd10All, strWAZ) = 0 Then
                            tempWAZcfd10All = tempWAZcfd10All & strWAZ & vbNewLine
                            numWAZcfd10All = numWAZcfd10All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS10All, strWAS) = 0 Then  'WAS worked on 10m
                        tempWAS10All = tempWAS10All & strWAS & vbNewLine
                        numWAS10All = numWAS10All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 10m
                        If strWAS <> "" And InStr(tempWAScfd10All, strWAS) = 0 Then
                            tempWAScfd10All = tempWAScfd10All & strWAS & vbNewLine
                            numWAScfd10All = numWAScfd10All + 1
                        End If
                    End If

                Case "6m"
                    num6All = num6All + 1  'worked QSO on 6m

                    If InStr(tempDXCC6All, strDXCC) = 0 Then 'DXCC worked on 6m
                        tempDXCC6All = tempDXCC6All & strDXCC & vbNewLine
                        numDXCC6All = numDXCC6All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'DXCC confirmed on 6m
                        If InStr(tempDXCCcfd6All, strDXCC) = 0 Then
                            tempDXCCcfd6All = tempDXCCcfd6All & strDXCC & vbNewLine
                            numDXCCcfd6All = numDXCCcfd6All + 1
                        End If
                    End If

                    If strWAZ <> "" And InStr(tempWAZ6All, strWAZ) = 0 Then 'WAZ worked on 6m
                        tempWAZ6All = tempWAZ6All & strWAZ & vbNewLine
                        numWAZ6All = numWAZ6All + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAZ confirmed on 6m
                        If strWAZ <> "" And InStr(tempWAZcfd6All, strWAZ) = 0 Then
                            tempWAZcfd6All = tempWAZcfd6All & strWAZ & vbNewLine
                            numWAZcfd6All = numWAZcfd6All + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWAS6All, strWAS) = 0 Then  'WAS worked on 6m
                        tempWAS6All = tempWAS6All & strWAS & vbNewLine
                        numWAS6All = numWAS6All + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on 6m
                        If strWAS <> "" And InStr(tempWAScfd6All, strWAS) = 0 Then
                            tempWAScfd6All = tempWAScfd6All & strWAS & vbNewLine
                            numWAScfd6All = numWAScfd6All + 1
                        End If
                    End If

                ' Any band not listed above, such as 2m or a band string that came out empty, is
                ' counted here.
                Case Else  'LF,VLF, ++

                    numOthersAll = numOthersAll + 1 'worked QSO on other band

                    ' Names of these bands are collected once each, separated by spaces, in
                    ' tempOthersBand.
                    If InStr(tempOthersBand, strBand) = 0 Then
                        tempOthersBand = tempOthersBand & strBand & " "
                    End If

                    ' DXCC, zone and state lists for the unlisted bands are shared, so a code
                    ' worked on two such bands is counted once.
                    If InStr(tempDXCCOthersAll, strDXCC) = 0 Then
                        tempDXCCOthersAll = tempDXCCOthersAll & strDXCC & vbNewLine
                        numDXCCOthersAll = numDXCCOthersAll + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then ' DXCC confirmed on other band
                        If InStr(tempDXCCcfdOthersAll, strDXCC) = 0 Then
                            tempDXCCcfdOthersAll = tempDXCCcfdOthersAll & strDXCC & vbNewLine
                            numDXCCcfdOthersAll = numDXCCcfdOthersAll + 1
                        End If
                    End If
                    If strWAZ <> "" And InStr(tempWAZOthersAll, strWAZ) = 0 Then
                        tempWAZOthersAll = tempWAZOthersAll & strWAZ & vbNewLine
                        numWAZOthersAll = numWAZOthersAll + 1
                    End If

                    If posQSL <> 0 Or posLOTW <> 0 Then
                        If strWAZ <> "" And InStr(tempWAZcfdOthersAll, strWAZ) = 0 Then
                            tempWAZcfdOthersAll = tempWAZcfdOthersAll & strWAZ & vbNewLine
                            numWAZcfdOthersAll = numWAZcfdOthersAll + 1
                        End If
                    End If
                    If strWAS <> "" And InStr(tempWASOthersAll, strWAS) = 0 Then  'WAS worked on Others
                        tempWASOthersAll = tempWASOthersAll & strWAS & vbNewLine
                        numWASOthersAll = numWASOthersAll + 1
                    End If
                    If posQSL <> 0 Or posLOTW <> 0 Then 'WAS confirmed on Others
                        If strWAS <> "" And InStr(tempWAScfdOthersAll, strWAS) = 0 Then
                            tempWAScfdOthersAll = tempWAScfdOthersAll & strWAS & vbNewLine
                            numWAScfdOthersAll = numWAScfdOthersAll + 1
                        End If
                    End If

            End Select

            'Check HF-VHF-SAT Band Summary
            CheckQSO()

            ' Counts only records that got this far, so blank lines, unfinished records and
            ' records from other years are left out.
            _recordCount = _recordCount + 1

        End While


        ' The file is closed before display so file number 1 is free the next time the log is
        ' read.
        FileClose(1)

        ' ShowTable is called only after every record is counted, so the display always reflects
        ' the whole pass over the file.
        ShowTable()


        Label2.Text = FileTitle & "..." & strInfo
        ' ArrayList.Adapter wraps the combo's item list and Reverse flips it in place, so a log
        ' written oldest first shows its newest year at the top.
        ArrayList.Adapter(ComboBox2.Items).Reverse()
        ' The combo text is set back to selectedYear after the list has been rebuilt and reversed.
        ComboBox2.Text = selectedYear
    End Sub

End Class
