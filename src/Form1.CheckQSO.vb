Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Adds one contact to the running tallies, reading the fields strMode, strBand, strDXCC,
    ''' strWAZ, strWAS, strSubmode, posQSL and posLOTW. Nothing is reset here, so every call builds
    ''' on the lists and counters left by earlier calls. Tallying the same contact twice raises the
    ''' contact counters twice. The distinct lists take in the repeat without growing, so their
    ''' counters stay the same.
    ''' </summary>
    Private Sub CheckQSO()

        ' The mode selects one family of fields: CW, FT4, FT8, PSK, RTTY, SSB, or the Others
        ' family for anything else. In every family the mode-wide Total tallies are updated before
        ' the band Select. A contact therefore always reaches its mode total, whatever its band.
        Select Case strMode
            ' The match is exact text equality, so a mode stored with a trailing space, such as
            ' "CW ", fails every named case here and is tallied instead by the final Case Else, in
            ' numTotalOthers and the Others lists.
            Case "CW"
                ' Counts every CW contact, whatever its DXCC, WAZ or WAS values.
                numTotalCW = numTotalCW + 1
                ' Each distinct list is a run of values, each followed by vbCrLf. Its counter is
                ' raised only in the same branch that appends, so the counter always equals the
                ' number of appends made to that list. A value is appended only when InStr finds
                ' its text nowhere in the list so far. For example, three CW contacts with DXCC
                ' values X, Y and X leave numTotalCW at 3, tempDXCCTotalCW as X, CrLf, Y, CrLf,
                ' and numDXCCTotalCW at 2.
                If InStr(tempDXCCTotalCW, strDXCC) = 0 Then
                    ' The next lookup searches this same string, so the value is visible to every
                    ' later CW call as soon as this assignment runs. The text grows by the value's
                    ' length plus two characters for vbCrLf; a three-character value adds five
                    ' characters.
                    tempDXCCTotalCW = tempDXCCTotalCW & strDXCC & vbCrLf
                    ' The increment sits inside the same If as the append, which keeps the pair in
                    ' step. Moved outside the If, numDXCCTotalCW would count CW contacts and
                    ' simply repeat numTotalCW.
                    numDXCCTotalCW = numDXCCTotalCW + 1
                End If

                ' The cfd tallies are fed only when posQSL or posLOTW is nonzero, and either one
                ' alone is enough. These lists are kept apart from the worked lists. A value seen
                ' first on a contact with both at zero is in the worked list only, and it joins
                ' the cfd list on the first later contact where one of them is nonzero.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' This search runs against the cfd list, not tempDXCCTotalCW. After contacts
                    ' (X, posQSL 0, posLOTW 0) and (X, posQSL 1, posLOTW 0), both numDXCCTotalCW
                    ' and numDXCCcfdTotalCW are 1. A third contact (X, 0, 5) leaves both at 1.
                    If InStr(tempDXCCcfdTotalCW, strDXCC) = 0 Then
                        tempDXCCcfdTotalCW = tempDXCCcfdTotalCW & strDXCC & vbCrLf
                        ' The cfd counter moves only on the first nonzero contact for a value.
                        ' Later nonzero contacts for that same value find it in tempDXCCcfdTotalCW
                        ' and change nothing.
                        numDXCCcfdTotalCW = numDXCCcfdTotalCW + 1
                    End If
                End If

                ' WAZ uses the same append-then-count rule as DXCC, with its own list.
                If strWAZ <> "" And InStr(tempWAZTotalCW, strWAZ) = 0 Then
                    ' The strWAZ <> "" guard keeps an empty zone from being appended as a bare
                    ' vbCrLf entry and counted. A contact with no zone still reaches numTotalCW
                    ' and the DXCC lists above.
                    tempWAZTotalCW = tempWAZTotalCW & strWAZ & vbCrLf
                    ' For CW contacts with zones 14, 25 and 14, this line runs twice, leaving
                    ' numWAZTotalCW at 2 while numTotalCW reaches 3.
                    numWAZTotalCW = numWAZTotalCW + 1
                End If

                ' The cfd WAZ list has the same nonzero test as the cfd DXCC list above.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' The empty-zone guard is repeated inside the nonzero test. Without it, a
                    ' nonzero contact with no zone would add an empty entry to the cfd list that
                    ' the worked list never holds.
                    If strWAZ <> "" And InStr(tempWAZcfdTotalCW, strWAZ) = 0 Then
                        tempWAZcfdTotalCW = tempWAZcfdTotalCW & strWAZ & vbCrLf
                        ' Zones seen only on contacts where posQSL and posLOTW are both zero never
                        ' reach this line. So for zones 14 (0, 0) and 25 (1, 0), numWAZTotalCW is
                        ' 2 and numWAZcfdTotalCW is 1.
                        numWAZcfdTotalCW = numWAZcfdTotalCW + 1
                    End If
                End If

                ' Nothing is added to the WAS lists when strWAS is empty, unlike the DXCC
                ' checks, which have no empty guard. Such a contact still counts toward
                ' numTotalCW, DXCC and WAZ. And evaluates both operands, so the InStr call runs
                ' even for an empty strWAS; only the combined result decides.
                If strWAS <> "" And InStr(tempWASTotalCW, strWAS) = 0 Then
                    ' The WAS entries use the same vbCrLf separator as the DXCC and WAZ lists.
                    ' Code that splits or displays any of these lists can therefore treat all
                    ' three alike.
                    tempWASTotalCW = tempWASTotalCW & strWAS & vbCrLf
                    ' For CW contacts with WAS values A, A and B, this runs on the first and third
                    ' contacts only, giving numWASTotalCW 2.
                    numWASTotalCW = numWASTotalCW + 1
                End If

                ' The cfd WAS tally needs both a nonzero posQSL or posLOTW and a non-empty strWAS.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' Both guards must pass: a nonzero posQSL or posLOTW, and a non-empty strWAS.
                    ' A nonzero contact with empty strWAS still counts in the cfd DXCC list but
                    ' not here.
                    If strWAS <> "" And InStr(tempWAScfdTotalCW, strWAS) = 0 Then
                        tempWAScfdTotalCW = tempWAScfdTotalCW & strWAS & vbCrLf
                        ' Like the other cfd counters, this one rises at most once per distinct
                        ' text. For WAS values A (1, 0), A (0, 1) and B (0, 0), numWAScfdTotalCW
                        ' ends at 1.
                        numWAScfdTotalCW = numWAScfdTotalCW + 1
                    End If
                End If

                ' The band must equal one of these literals, including the trailing m. Any other
                ' text, such as a band not listed here, falls to Case Else and is tallied as
                ' Others for this mode.
                Select Case strBand
                    ' Each band case repeats the mode-wide steps against fields carrying both the
                    ' band and the mode in their names. A change to one step has to be made in
                    ' every band and every mode branch to keep them alike.
                    Case "160m"
                        ' Exactly one band counter or numOthersCW moves per CW contact. For
                        ' example, contacts on 160m, 160m and 80m leave num160CW at 2 and num80CW
                        ' at 1, while numTotalCW, raised earlier, is 3.
                        num160CW = num160CW + 1
                        ' Band lists are separate from the mode-wide list. A DXCC value worked on
                        ' 160m and on 80m appears once in each band list but only once in
                        ' tempDXCCTotalCW, so the band distinct counts do not add up to
                        ' numDXCCTotalCW.
                        If InStr(tempDXCC160CW, strDXCC) = 0 Then
                            ' A value enters this band list even when it is already in
                            ' tempDXCCTotalCW. DXCC X worked first on 80m and then on 160m is
                            ' appended here on the second contact, while the mode-wide list stays
                            ' unchanged.
                            tempDXCC160CW = tempDXCC160CW & strDXCC & vbCrLf
                            numDXCC160CW = numDXCC160CW + 1
                        End If

                        ' A value here can be in tempDXCC160CW without being in tempDXCCcfd160CW,
                        ' until a contact on this band and mode has a nonzero posQSL or posLOTW.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' This lookup reads only the 160m CW cfd list. A value already
                            ' confirmed on 80m in CW is still appended here on its first nonzero
                            ' 160m contact.
                            If InStr(tempDXCCcfd160CW, strDXCC) = 0 Then
                                tempDXCCcfd160CW = tempDXCCcfd160CW & strDXCC & vbCrLf
                                numDXCCcfd160CW = numDXCCcfd160CW + 1
                            End If
                        End If

                        ' Band-level WAZ has the same empty guard as the mode-wide WAZ check. An
                        ' empty zone on 160m leaves tempWAZ160CW unchanged, but num160CW has
                        ' already been raised.
                        If strWAZ <> "" And InStr(tempWAZ160CW, strWAZ) = 0 Then
                            tempWAZ160CW = tempWAZ160CW & strWAZ & vbCrLf
                            numWAZ160CW = numWAZ160CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' For 160m CW contacts with zone 14 at (0, 0) and then at (0, 3),
                            ' numWAZ160CW is 1 after the first contact. numWAZcfd160CW goes from 0
                            ' to 1 only on the second.
                            If strWAZ <> "" And InStr(tempWAZcfd160CW, strWAZ) = 0 Then
                                tempWAZcfd160CW = tempWAZcfd160CW & strWAZ & vbCrLf
                                numWAZcfd160CW = numWAZcfd160CW + 1
                            End If
                        End If

                        ' An empty strWAS leaves both 160m CW WAS lists untouched.
                        If strWAS <> "" And InStr(tempWAS160CW, strWAS) = 0 Then
                            ' The guard is evaluated before the append, so tempWAS160CW never
                            ' holds an empty entry. Each entry is exactly one WAS value followed
                            ' by vbCrLf.
                            tempWAS160CW = tempWAS160CW & strWAS & vbCrLf
                            numWAS160CW = numWAS160CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' This is the last step of the 160m CW case. Control then leaves the
                            ' inner Select and the outer Select, and the Sub returns with no
                            ' further tallies for this contact.
                            If strWAS <> "" And InStr(tempWAScfd160CW, strWAS) = 0 Then
                                tempWAScfd160CW = tempWAScfd160CW & strWAS & vbCrLf
                                numWAScfd160CW = numWAScfd160CW + 1
                            End If
                        End If
                    ' The 80m CW fields follow the same rules as 160m.
                    Case "80m"
                        ' Band matching is literal: "80m" matches, but "80M" or "80" does not and
                        ' goes to Case Else as Others. Example: contacts on "80m" and "80M" raise
                        ' num80CW and numOthersCW by 1 each.
                        num80CW = num80CW + 1
                        If InStr(tempDXCC80CW, strDXCC) = 0 Then
                            tempDXCC80CW = tempDXCC80CW & strDXCC & vbCrLf
                            numDXCC80CW = numDXCC80CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' The 80m cfd list is independent of the 160m one. DXCC X confirmed on
                            ' 160m and then logged on 80m with both values zero stays out of
                            ' tempDXCCcfd80CW until a nonzero 80m CW contact for X.
                            If InStr(tempDXCCcfd80CW, strDXCC) = 0 Then
                                tempDXCCcfd80CW = tempDXCCcfd80CW & strDXCC & vbCrLf
                                numDXCCcfd80CW = numDXCCcfd80CW + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ80CW, strWAZ) = 0 Then
                            tempWAZ80CW = tempWAZ80CW & strWAZ & vbCrLf
                            numWAZ80CW = numWAZ80CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' Needs a nonzero posQSL or posLOTW, a non-empty strWAZ, and a zone
                            ' not yet in tempWAZcfd80CW. Failing any one of the three leaves
                            ' numWAZcfd80CW unchanged.
                            If strWAZ <> "" And InStr(tempWAZcfd80CW, strWAZ) = 0 Then
                                tempWAZcfd80CW = tempWAZcfd80CW & strWAZ & vbCrLf
                                numWAZcfd80CW = numWAZcfd80CW + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80CW, strWAS) = 0 Then
                            tempWAS80CW = tempWAS80CW & strWAS & vbCrLf
                            numWAS80CW = numWAS80CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80CW, strWAS) = 0 Then
                                tempWAScfd80CW = tempWAScfd80CW & strWAS & vbCrLf
                                numWAScfd80CW = numWAScfd80CW + 1
                            End If
                        End If
                    ' The 40m CW fields follow the same rules.
                    Case "40m"
                        ' For CW contacts on 40m with DXCC X, Y and X, num40CW reaches 3 and
                        ' numDXCC40CW reaches 2. tempDXCC40CW then holds X and Y, in that order.
                        num40CW = num40CW + 1
                        If InStr(tempDXCC40CW, strDXCC) = 0 Then
                            tempDXCC40CW = tempDXCC40CW & strDXCC & vbCrLf
                            numDXCC40CW = numDXCC40CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd40CW, strDXCC) = 0 Then
                                tempDXCCcfd40CW = tempDXCCcfd40CW & strDXCC & vbCrLf
                                numDXCCcfd40CW = numDXCCcfd40CW + 1
                            End If
                        End If

                        ' Zone lists are kept per band and per mode. Zone 14 on 40m CW and on 40m
                        ' FT8 is appended to tempWAZ40CW and tempWAZ40FT8 separately.
                        If strWAZ <> "" And InStr(tempWAZ40CW, strWAZ) = 0 Then
                            tempWAZ40CW = tempWAZ40CW & strWAZ & vbCrLf
                            numWAZ40CW = numWAZ40CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40CW, strWAZ) = 0 Then
                                tempWAZcfd40CW = tempWAZcfd40CW & strWAZ & vbCrLf
                                numWAZcfd40CW = numWAZcfd40CW + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS40CW, strWAS) = 0 Then
                            tempWAS40CW = tempWAS40CW & strWAS & vbCrLf
                            numWAS40CW = numWAS40CW + 1
                        End If

                        ' When posQSL or posLOTW is nonzero but strWAS is empty, both nested tests
                        ' are evaluated and the inner one fails, so tempWAScfd40CW is left as it
                        ' was.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40CW, strWAS) = 0 Then
                                tempWAScfd40CW = tempWAScfd40CW & strWAS & vbCrLf
                                numWAScfd40CW = numWAScfd40CW + 1
                            End If
                        End If
                    ' The 30m CW fields follow the same rules.
                    Case "30m"
                        ' A 30m CW contact reaches this case only when strBand is exactly "30m".
                        ' The counter is raised before any of the DXCC, WAZ or WAS checks, so it
                        ' counts contacts whatever those values are.
                        num30CW = num30CW + 1
                        If InStr(tempDXCC30CW, strDXCC) = 0 Then
                            tempDXCC30CW = tempDXCC30CW & strDXCC & vbCrLf
                            numDXCC30CW = numDXCC30CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd30CW, strDXCC) = 0 Then
                                tempDXCCcfd30CW = tempDXCCcfd30CW & strDXCC & vbCrLf
                                numDXCCcfd30CW = numDXCCcfd30CW + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ30CW, strWAZ) = 0 Then
                            tempWAZ30CW = tempWAZ30CW & strWAZ & vbCrLf
                            numWAZ30CW = numWAZ30CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd30CW, strWAZ) = 0 Then
                                ' Confirmed zones on 30m are tracked apart from worked ones. With
                                ' zones 14 at (0, 0) and 25 at (2, 0), numWAZ30CW is 2 and
                                ' numWAZcfd30CW is 1.
                                tempWAZcfd30CW = tempWAZcfd30CW & strWAZ & vbCrLf
                                numWAZcfd30CW = numWAZcfd30CW + 1
                            End If
                        End If

                        ' An empty WAS value skips only the WAS steps. The 30m DXCC and WAZ steps
                        ' above have already run for this contact.
                        If strWAS <> "" And InStr(tempWAS30CW, strWAS) = 0 Then
                            tempWAS30CW = tempWAS30CW & strWAS & vbCrLf
                            numWAS30CW = numWAS30CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd30CW, strWAS) = 0 Then
                                tempWAScfd30CW = tempWAScfd30CW & strWAS & vbCrLf
                                numWAScfd30CW = numWAScfd30CW + 1
                            End If
                        End If
                    ' The 20m CW fields follow the same rules. Two CW contacts on 20m with the
                    ' same DXCC value raise num20CW to 2 and numDXCC20CW to 1.
                    Case "20m"
                        ' Each 20m CW contact raises num20CW once, before the distinct-value
                        ' tests. So num20CW is at least numDXCC20CW as long as DXCC values keep
                        ' arriving; repeat values raise only num20CW.
                        num20CW = num20CW + 1
                        If InStr(tempDXCC20CW, strDXCC) = 0 Then
                            tempDXCC20CW = tempDXCC20CW & strDXCC & vbCrLf
                            numDXCC20CW = numDXCC20CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' Two 20m CW contacts for DXCC X, first at (0, 0) and then at (1, 1),
                            ' give numDXCC20CW 1. numDXCCcfd20CW becomes 1 only on the second
                            ' contact.
                            If InStr(tempDXCCcfd20CW, strDXCC) = 0 Then
                                tempDXCCcfd20CW = tempDXCCcfd20CW & strDXCC & vbCrLf
                                numDXCCcfd20CW = numDXCCcfd20CW + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ20CW, strWAZ) = 0 Then
                            tempWAZ20CW = tempWAZ20CW & strWAZ & vbCrLf
                            numWAZ20CW = numWAZ20CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20CW, strWAZ) = 0 Then
                                tempWAZcfd20CW = tempWAZcfd20CW & strWAZ & vbCrLf
                                numWAZcfd20CW = numWAZcfd20CW + 1
                            End If
                        End If

                        ' The WAS list for 20m CW is separate from the mode-wide tempWASTotalCW.
                        ' So a WAS value A first worked on 40m still joins tempWAS20CW on its
                        ' first 20m CW contact.
                        If strWAS <> "" And InStr(tempWAS20CW, strWAS) = 0 Then
                            tempWAS20CW = tempWAS20CW & strWAS & vbCrLf
                            numWAS20CW = numWAS20CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20CW, strWAS) = 0 Then
                                tempWAScfd20CW = tempWAScfd20CW & strWAS & vbCrLf
                                numWAScfd20CW = numWAScfd20CW + 1
                            End If
                        End If
                    ' The 17m CW fields follow the same rules.
                    Case "17m"
                        ' The same step order holds in every band case: band counter, DXCC worked,
                        ' DXCC cfd, WAZ worked, WAZ cfd, WAS worked, WAS cfd. A step added here
                        ' has to go in the same place in every other case.
                        num17CW = num17CW + 1
                        If InStr(tempDXCC17CW, strDXCC) = 0 Then
                            tempDXCC17CW = tempDXCC17CW & strDXCC & vbCrLf
                            numDXCC17CW = numDXCC17CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17CW, strDXCC) = 0 Then
                                tempDXCCcfd17CW = tempDXCCcfd17CW & strDXCC & vbCrLf
                                numDXCCcfd17CW = numDXCCcfd17CW + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ17CW, strWAZ) = 0 Then
                            tempWAZ17CW = tempWAZ17CW & strWAZ & vbCrLf
                            numWAZ17CW = numWAZ17CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' A non-empty zone on a 17m CW contact with posLOTW nonzero joins
                            ' tempWAZcfd17CW the first time. Further nonzero 17m CW contacts in
                            ' that zone leave numWAZcfd17CW as it is.
                            If strWAZ <> "" And InStr(tempWAZcfd17CW, strWAZ) = 0 Then
                                tempWAZcfd17CW = tempWAZcfd17CW & strWAZ & vbCrLf
                                numWAZcfd17CW = numWAZcfd17CW + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS17CW, strWAS) = 0 Then
                            tempWAS17CW = tempWAS17CW & strWAS & vbCrLf
                            numWAS17CW = numWAS17CW + 1
                        End If

                        ' The WAS cfd step for 17m has both guards. For contacts A (0, 0), B (1,
                        ' 0) and A (0, 1), numWAS17CW is 2 and numWAScfd17CW is 2, with B appended
                        ' before A in tempWAScfd17CW.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17CW, strWAS) = 0 Then
                                tempWAScfd17CW = tempWAScfd17CW & strWAS & vbCrLf
                                numWAScfd17CW = numWAScfd17CW + 1
                            End If
                        End If
                    ' The 15m CW fields follow the same rules.
                    Case "15m"
                        ' For three 15m CW contacts and one on 10m, num15CW is 3, num10CW is 1 and
                        ' numTotalCW is 4, since the mode total was raised before the band Select.
                        num15CW = num15CW + 1
                        If InStr(tempDXCC15CW, strDXCC) = 0 Then
                            tempDXCC15CW = tempDXCC15CW & strDXCC & vbCrLf
                            numDXCC15CW = numDXCC15CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15CW, strDXCC) = 0 Then
                                tempDXCCcfd15CW = tempDXCCcfd15CW & strDXCC & vbCrLf
                                numDXCCcfd15CW = numDXCCcfd15CW + 1
                            End If
                        End If

                        ' The 15m WAZ test uses the same And with the empty guard. For zones "",
                        ' 14 and 14, numWAZ15CW ends at 1 while num15CW is 3.
                        If strWAZ <> "" And InStr(tempWAZ15CW, strWAZ) = 0 Then
                            tempWAZ15CW = tempWAZ15CW & strWAZ & vbCrLf
                            numWAZ15CW = numWAZ15CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15CW, strWAZ) = 0 Then
                                tempWAZcfd15CW = tempWAZcfd15CW & strWAZ & vbCrLf
                                numWAZcfd15CW = numWAZcfd15CW + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS15CW, strWAS) = 0 Then
                            tempWAS15CW = tempWAS15CW & strWAS & vbCrLf
                            numWAS15CW = numWAS15CW + 1
                        End If

                        ' A value in tempWAS15CW may be missing from tempWAScfd15CW. It joins only
                        ' on a later 15m CW contact with a nonzero posQSL or posLOTW and the same
                        ' WAS value.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15CW, strWAS) = 0 Then
                                tempWAScfd15CW = tempWAScfd15CW & strWAS & vbCrLf
                                numWAScfd15CW = numWAScfd15CW + 1
                            End If
                        End If
                    ' The 12m CW fields follow the same rules.
                    Case "12m"
                        ' 12m CW contacts are counted here and not in any other band counter. The
                        ' 12m lists below see only those contacts.
                        num12CW = num12CW + 1
                        If InStr(tempDXCC12CW, strDXCC) = 0 Then
                            tempDXCC12CW = tempDXCC12CW & strDXCC & vbCrLf
                            numDXCC12CW = numDXCC12CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12CW, strDXCC) = 0 Then
                                tempDXCCcfd12CW = tempDXCCcfd12CW & strDXCC & vbCrLf
                                numDXCCcfd12CW = numDXCCcfd12CW + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ12CW, strWAZ) = 0 Then
                            tempWAZ12CW = tempWAZ12CW & strWAZ & vbCrLf
                            numWAZ12CW = numWAZ12CW + 1
                        End If

                        ' The outer If tests only the two flags. The inner If checks the zone. For
                        ' a nonzero contact with zone 25 already in tempWAZcfd12CW, both tests run
                        ' but nothing changes.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12CW, strWAZ) = 0 Then
                                tempWAZcfd12CW = tempWAZcfd12CW & strWAZ & vbCrLf
                                numWAZcfd12CW = numWAZcfd12CW + 1
                            End If
                        End If

                        ' For 12m CW contacts with WAS values A, B and C, all distinct,
                        ' tempWAS12CW grows to three entries and numWAS12CW reaches 3.
                        If strWAS <> "" And InStr(tempWAS12CW, strWAS) = 0 Then
                            tempWAS12CW = tempWAS12CW & strWAS & vbCrLf
                            numWAS12CW = numWAS12CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12CW, strWAS) = 0 Then
                                tempWAScfd12CW = tempWAScfd12CW & strWAS & vbCrLf
                                numWAScfd12CW = numWAScfd12CW + 1
                            End If
                        End If
                    ' The 10m CW fields follow the same rules.
                    Case "10m"
                        ' Once this counter is raised, the 10m steps below cannot change it.
                        ' numDXCC10CW, numWAZ10CW and numWAS10CW each move at most once per call.
                        num10CW = num10CW + 1
                        If InStr(tempDXCC10CW, strDXCC) = 0 Then
                            tempDXCC10CW = tempDXCC10CW & strDXCC & vbCrLf
                            numDXCC10CW = numDXCC10CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10CW, strDXCC) = 0 Then
                                tempDXCCcfd10CW = tempDXCCcfd10CW & strDXCC & vbCrLf
                                numDXCCcfd10CW = numDXCCcfd10CW + 1
                            End If
                        End If

                        ' The zone list for 10m CW grows only with non-empty, not-yet-seen zones.
                        ' After zones 14, 25, 14 and 25 it holds two entries.
                        If strWAZ <> "" And InStr(tempWAZ10CW, strWAZ) = 0 Then
                            tempWAZ10CW = tempWAZ10CW & strWAZ & vbCrLf
                            numWAZ10CW = numWAZ10CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10CW, strWAZ) = 0 Then
                                tempWAZcfd10CW = tempWAZcfd10CW & strWAZ & vbCrLf
                                numWAZcfd10CW = numWAZcfd10CW + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS10CW, strWAS) = 0 Then
                            tempWAS10CW = tempWAS10CW & strWAS & vbCrLf
                            numWAS10CW = numWAS10CW + 1
                        End If

                        ' This is the last WAS step for a 10m CW contact. Nothing after it in the
                        ' Sub touches any CW field, since the outer Select ends once this case
                        ' finishes.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10CW, strWAS) = 0 Then
                                tempWAScfd10CW = tempWAScfd10CW & strWAS & vbCrLf
                                numWAScfd10CW = numWAScfd10CW + 1
                            End If
                        End If
                    ' The 6m CW fields follow the same rules.
                    Case "6m"
                        ' 6m is the last band literal. Any band text other than the ten named
                        ' ones, such as "2m" or an empty strBand, falls to the Case Else that
                        ' follows.
                        num6CW = num6CW + 1
                        If InStr(tempDXCC6CW, strDXCC) = 0 Then
                            tempDXCC6CW = tempDXCC6CW & strDXCC & vbCrLf
                            numDXCC6CW = numDXCC6CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6CW, strDXCC) = 0 Then
                                tempDXCCcfd6CW = tempDXCCcfd6CW & strDXCC & vbCrLf
                                numDXCCcfd6CW = numDXCCcfd6CW + 1
                            End If
                        End If

                        ' Zones on 6m CW are kept apart from the mode-wide tempWAZTotalCW. Zone 14
                        ' worked on 20m and then on 6m is appended here on the 6m contact, while
                        ' numWAZTotalCW stays at 1.
                        If strWAZ <> "" And InStr(tempWAZ6CW, strWAZ) = 0 Then
                            tempWAZ6CW = tempWAZ6CW & strWAZ & vbCrLf
                            numWAZ6CW = numWAZ6CW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6CW, strWAZ) = 0 Then
                                tempWAZcfd6CW = tempWAZcfd6CW & strWAZ & vbCrLf
                                numWAZcfd6CW = numWAZcfd6CW + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6CW, strWAS) = 0 Then
                            tempWAS6CW = tempWAS6CW & strWAS & vbCrLf
                            numWAS6CW = numWAS6CW + 1
                        End If

                        ' With WAS value A at (0, 0) on 6m, tempWAS6CW gets A and tempWAScfd6CW
                        ' does not. A later 6m CW contact for A at (1, 0) adds it here and raises
                        ' numWAScfd6CW to 1.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6CW, strWAS) = 0 Then
                                tempWAScfd6CW = tempWAScfd6CW & strWAS & vbCrLf
                                numWAScfd6CW = numWAScfd6CW + 1
                            End If
                        End If
                    ' Catches every band not named above. Each CW contact therefore raises exactly
                    ' one of num160CW through num6CW or numOthersCW, and those counters add up to
                    ' numTotalCW.
                    Case Else
                        ' numOthersCW counts contacts, not bands. Two CW contacts on "2m" and one
                        ' on "70cm" raise it to 3.
                        numOthersCW = numOthersCW + 1
                        ' DXCC values from every unlisted band share this single list. A value
                        ' worked on two different unlisted bands is therefore counted once in
                        ' numDXCCOthersCW.
                        If InStr(tempDXCCOthersCW, strDXCC) = 0 Then
                            ' The Others list is the only DXCC band list for every unnamed band in
                            ' CW. So its count is a distinct count across all of those bands
                            ' combined, not per band.
                            tempDXCCOthersCW = tempDXCCOthersCW & strDXCC & vbCrLf
                            numDXCCOthersCW = numDXCCOthersCW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' Confirmed DXCC values on unnamed bands are pooled the same way. X
                            ' confirmed on "2m" and later on "70cm" appears once in
                            ' tempDXCCcfdOthersCW.
                            If InStr(tempDXCCcfdOthersCW, strDXCC) = 0 Then
                                tempDXCCcfdOthersCW = tempDXCCcfdOthersCW & strDXCC & vbCrLf
                                numDXCCcfdOthersCW = numDXCCcfdOthersCW + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZOthersCW, strWAZ) = 0 Then
                            tempWAZOthersCW = tempWAZOthersCW & strWAZ & vbCrLf
                            numWAZOthersCW = numWAZOthersCW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' A nonzero contact with an empty zone on an unnamed band passes the
                            ' outer test and fails the inner one, so only the DXCC steps above
                            ' record it.
                            If strWAZ <> "" And InStr(tempWAZcfdOthersCW, strWAZ) = 0 Then
                                tempWAZcfdOthersCW = tempWAZcfdOthersCW & strWAZ & vbCrLf
                                numWAZcfdOthersCW = numWAZcfdOthersCW + 1
                            End If
                        End If

                        ' WAS on unnamed CW bands is also pooled. Values A on "2m" and A on "70cm"
                        ' leave numWASOthersCW at 1, while numOthersCW reaches 2.
                        If strWAS <> "" And InStr(tempWASOthersCW, strWAS) = 0 Then
                            tempWASOthersCW = tempWASOthersCW & strWAS & vbCrLf
                            numWASOthersCW = numWASOthersCW + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' This closes the CW family. Each CW contact has by now touched the
                            ' mode-wide lists and exactly one band or Others group, and no other
                            ' family's fields.
                            If strWAS <> "" And InStr(tempWAScfdOthersCW, strWAS) = 0 Then
                                tempWAScfdOthersCW = tempWAScfdOthersCW & strWAS & vbCrLf
                                numWAScfdOthersCW = numWAScfdOthersCW + 1
                            End If
                        End If
                End Select
            ' FT4 has the same layout as CW, with every field suffixed FT4. Each branch touches
            ' only its own family, so a field added to one mode has to be added to every mode for
            ' the tallies to line up.
            Case "FT4"
                ' Raised on every FT4 contact before anything else, so numTotalFT4 counts
                ' contacts. Five FT4 contacts with a single DXCC value give numTotalFT4 5 and
                ' numDXCCTotalFT4 1.
                numTotalFT4 = numTotalFT4 + 1
                If InStr(tempDXCCTotalFT4, strDXCC) = 0 Then
                    tempDXCCTotalFT4 = tempDXCCTotalFT4 & strDXCC & vbCrLf
                    ' The FT4 DXCC list is separate from CW's. DXCC X worked in both modes appears
                    ' in tempDXCCTotalCW and in tempDXCCTotalFT4, and raises both numDXCCTotalCW
                    ' and numDXCCTotalFT4.
                    numDXCCTotalFT4 = numDXCCTotalFT4 + 1
                End If

                ' The cfd FT4 DXCC list depends only on posQSL and posLOTW, not on whether the
                ' value was new to tempDXCCTotalFT4 on this contact.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' This lookup reads tempDXCCcfdTotalFT4 only. A value confirmed in CW is still
                    ' new here on its first nonzero FT4 contact.
                    If InStr(tempDXCCcfdTotalFT4, strDXCC) = 0 Then
                        tempDXCCcfdTotalFT4 = tempDXCCcfdTotalFT4 & strDXCC & vbCrLf
                        numDXCCcfdTotalFT4 = numDXCCcfdTotalFT4 + 1
                    End If
                End If

                ' For FT4 contacts with zones 14, "" and 25, this If passes on the first and third
                ' contacts only, leaving numWAZTotalFT4 at 2.
                If strWAZ <> "" And InStr(tempWAZTotalFT4, strWAZ) = 0 Then
                    tempWAZTotalFT4 = tempWAZTotalFT4 & strWAZ & vbCrLf
                    numWAZTotalFT4 = numWAZTotalFT4 + 1
                End If

                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAZ <> "" And InStr(tempWAZcfdTotalFT4, strWAZ) = 0 Then
                        ' A zone joins this list on the first nonzero FT4 contact that carries it.
                        ' For zone 25 at (0, 0) then (1, 0), this line runs on the second contact
                        ' only.
                        tempWAZcfdTotalFT4 = tempWAZcfdTotalFT4 & strWAZ & vbCrLf
                        numWAZcfdTotalFT4 = numWAZcfdTotalFT4 + 1
                    End If
                End If

                ' As in CW, an empty strWAS adds nothing to the FT4 WAS tallies.
                If strWAS <> "" And InStr(tempWASTotalFT4, strWAS) = 0 Then
                    ' The append puts vbCrLf after the value, matching the layout of every other
                    ' worked and cfd list in this Sub.
                    tempWASTotalFT4 = tempWASTotalFT4 & strWAS & vbCrLf
                    numWASTotalFT4 = numWASTotalFT4 + 1
                End If

                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' The two cfd guards are nested, not combined with And. So when both flags are
                    ' zero, the inner InStr on tempWAScfdTotalFT4 is never evaluated.
                    If strWAS <> "" And InStr(tempWAScfdTotalFT4, strWAS) = 0 Then
                        tempWAScfdTotalFT4 = tempWAScfdTotalFT4 & strWAS & vbCrLf
                        numWAScfdTotalFT4 = numWAScfdTotalFT4 + 1
                    End If
                End If

                ' For example, two FT4 contacts on 20m and one on a band not listed here give
                ' num20FT4 = 2, numOthersFT4 = 1 and numTotalFT4 = 3.
                Select Case strBand
                    ' The 160m FT4 fields follow the same rules as the mode-wide FT4 fields.
                    Case "160m"
                        ' For FT4 on 160m the same step order holds as in every other band case.
                        ' Contacts on "160m" and "160M" split between num160FT4 and numOthersFT4.
                        num160FT4 = num160FT4 + 1
                        If InStr(tempDXCC160FT4, strDXCC) = 0 Then
                            tempDXCC160FT4 = tempDXCC160FT4 & strDXCC & vbCrLf
                            numDXCC160FT4 = numDXCC160FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' DXCC X logged on 160m FT4 at (0, 0) and then at (0, 1) gives
                            ' numDXCC160FT4 1. numDXCCcfd160FT4 goes from 0 to 1 on the second
                            ' contact.
                            If InStr(tempDXCCcfd160FT4, strDXCC) = 0 Then
                                tempDXCCcfd160FT4 = tempDXCCcfd160FT4 & strDXCC & vbCrLf
                                numDXCCcfd160FT4 = numDXCCcfd160FT4 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ160FT4, strWAZ) = 0 Then
                            tempWAZ160FT4 = tempWAZ160FT4 & strWAZ & vbCrLf
                            numWAZ160FT4 = numWAZ160FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' Zones confirmed on 160m FT4 are tracked here alone. The same zone
                            ' confirmed on 160m CW has no effect on this list.
                            If strWAZ <> "" And InStr(tempWAZcfd160FT4, strWAZ) = 0 Then
                                tempWAZcfd160FT4 = tempWAZcfd160FT4 & strWAZ & vbCrLf
                                numWAZcfd160FT4 = numWAZcfd160FT4 + 1
                            End If
                        End If

                        ' An empty strWAS skips this append, so tempWAS160FT4 holds only non-empty
                        ' values, each followed by vbCrLf.
                        If strWAS <> "" And InStr(tempWAS160FT4, strWAS) = 0 Then
                            tempWAS160FT4 = tempWAS160FT4 & strWAS & vbCrLf
                            numWAS160FT4 = numWAS160FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd160FT4, strWAS) = 0 Then
                                tempWAScfd160FT4 = tempWAScfd160FT4 & strWAS & vbCrLf
                                numWAScfd160FT4 = numWAScfd160FT4 + 1
                            End If
                        End If
                    ' The 80m FT4 fields follow the same rules.
                    Case "80m"
                        ' A contact lands in exactly one of the FT4 band cases. Contacts on 80m
                        ' and 40m raise num80FT4 and num40FT4 by 1 each and nothing else at band
                        ' level.
                        num80FT4 = num80FT4 + 1
                        If InStr(tempDXCC80FT4, strDXCC) = 0 Then
                            tempDXCC80FT4 = tempDXCC80FT4 & strDXCC & vbCrLf
                            numDXCC80FT4 = numDXCC80FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd80FT4, strDXCC) = 0 Then
                                tempDXCCcfd80FT4 = tempDXCCcfd80FT4 & strDXCC & vbCrLf
                                numDXCCcfd80FT4 = numDXCCcfd80FT4 + 1
                            End If
                        End If

                        ' For 80m FT4 zones 14, 14 and 25, numWAZ80FT4 ends at 2. The outer
                        ' numWAZTotalFT4 also gains those two zones unless they were already there
                        ' from other bands.
                        If strWAZ <> "" And InStr(tempWAZ80FT4, strWAZ) = 0 Then
                            tempWAZ80FT4 = tempWAZ80FT4 & strWAZ & vbCrLf
                            numWAZ80FT4 = numWAZ80FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd80FT4, strWAZ) = 0 Then
                                tempWAZcfd80FT4 = tempWAZcfd80FT4 & strWAZ & vbCrLf
                                numWAZcfd80FT4 = numWAZcfd80FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80FT4, strWAS) = 0 Then
                            tempWAS80FT4 = tempWAS80FT4 & strWAS & vbCrLf
                            numWAS80FT4 = numWAS80FT4 + 1
                        End If

                        ' Both flags zero skips every cfd step for this 80m FT4 contact, so
                        ' tempWAScfd80FT4 grows only from nonzero contacts.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80FT4, strWAS) = 0 Then
                                tempWAScfd80FT4 = tempWAScfd80FT4 & strWAS & vbCrLf
                                numWAScfd80FT4 = numWAScfd80FT4 + 1
                            End If
                        End If
                    ' The 40m FT4 fields follow the same rules.
                    Case "40m"
                        ' Each 40m FT4 contact raises num40FT4 once, even if its DXCC, zone and
                        ' WAS value were all seen before on this band.
                        num40FT4 = num40FT4 + 1
                        If InStr(tempDXCC40FT4, strDXCC) = 0 Then
                            tempDXCC40FT4 = tempDXCC40FT4 & strDXCC & vbCrLf
                            numDXCC40FT4 = numDXCC40FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' 40m FT4 DXCC values reach this list only through a nonzero posQSL or
                            ' posLOTW. For X at (0, 0), (0, 0) and (3, 0), the append happens on
                            ' the third contact.
                            If InStr(tempDXCCcfd40FT4, strDXCC) = 0 Then
                                tempDXCCcfd40FT4 = tempDXCCcfd40FT4 & strDXCC & vbCrLf
                                numDXCCcfd40FT4 = numDXCCcfd40FT4 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ40FT4, strWAZ) = 0 Then
                            tempWAZ40FT4 = tempWAZ40FT4 & strWAZ & vbCrLf
                            numWAZ40FT4 = numWAZ40FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40FT4, strWAZ) = 0 Then
                                tempWAZcfd40FT4 = tempWAZcfd40FT4 & strWAZ & vbCrLf
                                numWAZcfd40FT4 = numWAZcfd40FT4 + 1
                            End If
                        End If

                        ' WAS values for 40m FT4 are kept apart from the FT4 mode-wide list. A
                        ' value first worked on 20m FT4 is still appended here on its first 40m
                        ' FT4 contact.
                        If strWAS <> "" And InStr(tempWAS40FT4, strWAS) = 0 Then
                            tempWAS40FT4 = tempWAS40FT4 & strWAS & vbCrLf
                            numWAS40FT4 = numWAS40FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40FT4, strWAS) = 0 Then
                                tempWAScfd40FT4 = tempWAScfd40FT4 & strWAS & vbCrLf
                                numWAScfd40FT4 = numWAScfd40FT4 + 1
                            End If
                        End If
                    ' The 30m FT4 fields follow the same rules.
                    Case "30m"
                        ' The 30m FT4 counter is raised before the DXCC test, so a contact with an
                        ' already-seen DXCC value still counts here.
                        num30FT4 = num30FT4 + 1
                        If InStr(tempDXCC30FT4, strDXCC) = 0 Then
                            tempDXCC30FT4 = tempDXCC30FT4 & strDXCC & vbCrLf
                            numDXCC30FT4 = numDXCC30FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd30FT4, strDXCC) = 0 Then
                                tempDXCCcfd30FT4 = tempDXCCcfd30FT4 & strDXCC & vbCrLf
                                numDXCCcfd30FT4 = numDXCCcfd30FT4 + 1
                            End If
                        End If

                        ' With zones 14 and 25 on 30m FT4, tempWAZ30FT4 holds both, in the order
                        ' seen, and numWAZ30FT4 is 2.
                        If strWAZ <> "" And InStr(tempWAZ30FT4, strWAZ) = 0 Then
                            tempWAZ30FT4 = tempWAZ30FT4 & strWAZ & vbCrLf
                            numWAZ30FT4 = numWAZ30FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd30FT4, strWAZ) = 0 Then
                                tempWAZcfd30FT4 = tempWAZcfd30FT4 & strWAZ & vbCrLf
                                numWAZcfd30FT4 = numWAZcfd30FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS30FT4, strWAS) = 0 Then
                            tempWAS30FT4 = tempWAS30FT4 & strWAS & vbCrLf
                            numWAS30FT4 = numWAS30FT4 + 1
                        End If

                        ' The outer If passes for any nonzero flag. The inner one needs a
                        ' non-empty WAS value that is not yet in tempWAScfd30FT4.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd30FT4, strWAS) = 0 Then
                                tempWAScfd30FT4 = tempWAScfd30FT4 & strWAS & vbCrLf
                                numWAScfd30FT4 = numWAScfd30FT4 + 1
                            End If
                        End If
                    ' The 20m FT4 fields follow the same rules.
                    Case "20m"
                        ' This matches the existing example above the band Select: two FT4
                        ' contacts on 20m raise num20FT4 to 2 here, one per call.
                        num20FT4 = num20FT4 + 1
                        If InStr(tempDXCC20FT4, strDXCC) = 0 Then
                            tempDXCC20FT4 = tempDXCC20FT4 & strDXCC & vbCrLf
                            numDXCC20FT4 = numDXCC20FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' The FT4 20m confirmed list grows only once per distinct value. For X
                            ' at (1, 0) then (0, 1), numDXCCcfd20FT4 is 1 after both.
                            If InStr(tempDXCCcfd20FT4, strDXCC) = 0 Then
                                tempDXCCcfd20FT4 = tempDXCCcfd20FT4 & strDXCC & vbCrLf
                                numDXCCcfd20FT4 = numDXCCcfd20FT4 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ20FT4, strWAZ) = 0 Then
                            tempWAZ20FT4 = tempWAZ20FT4 & strWAZ & vbCrLf
                            numWAZ20FT4 = numWAZ20FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20FT4, strWAZ) = 0 Then
                                tempWAZcfd20FT4 = tempWAZcfd20FT4 & strWAZ & vbCrLf
                                numWAZcfd20FT4 = numWAZcfd20FT4 + 1
                            End If
                        End If

                        ' For 20m FT4 WAS values A, "" and B, numWAS20FT4 reaches 2. The contact
                        ' with empty WAS still counts in num20FT4.
                        If strWAS <> "" And InStr(tempWAS20FT4, strWAS) = 0 Then
                            tempWAS20FT4 = tempWAS20FT4 & strWAS & vbCrLf
                            numWAS20FT4 = numWAS20FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20FT4, strWAS) = 0 Then
                                tempWAScfd20FT4 = tempWAScfd20FT4 & strWAS & vbCrLf
                                numWAScfd20FT4 = numWAScfd20FT4 + 1
                            End If
                        End If
                    ' The 17m FT4 fields follow the same rules.
                    Case "17m"
                        ' 17m FT4 contacts are counted here only. Contacts with a band text such
                        ' as "17 m", with a space, go to numOthersFT4 instead.
                        num17FT4 = num17FT4 + 1
                        If InStr(tempDXCC17FT4, strDXCC) = 0 Then
                            tempDXCC17FT4 = tempDXCC17FT4 & strDXCC & vbCrLf
                            numDXCC17FT4 = numDXCC17FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17FT4, strDXCC) = 0 Then
                                tempDXCCcfd17FT4 = tempDXCCcfd17FT4 & strDXCC & vbCrLf
                                numDXCCcfd17FT4 = numDXCCcfd17FT4 + 1
                            End If
                        End If

                        ' A zone repeated on 17m FT4 leaves numWAZ17FT4 unchanged after its first
                        ' appearance on that band and mode.
                        If strWAZ <> "" And InStr(tempWAZ17FT4, strWAZ) = 0 Then
                            tempWAZ17FT4 = tempWAZ17FT4 & strWAZ & vbCrLf
                            numWAZ17FT4 = numWAZ17FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd17FT4, strWAZ) = 0 Then
                                tempWAZcfd17FT4 = tempWAZcfd17FT4 & strWAZ & vbCrLf
                                numWAZcfd17FT4 = numWAZcfd17FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS17FT4, strWAS) = 0 Then
                            tempWAS17FT4 = tempWAS17FT4 & strWAS & vbCrLf
                            numWAS17FT4 = numWAS17FT4 + 1
                        End If

                        ' This step completes the 17m FT4 case. With WAS value A at (0, 0) and
                        ' then (0, 2), tempWAScfd17FT4 gets A only on the second contact.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17FT4, strWAS) = 0 Then
                                tempWAScfd17FT4 = tempWAScfd17FT4 & strWAS & vbCrLf
                                numWAScfd17FT4 = numWAScfd17FT4 + 1
                            End If
                        End If
                    ' The 15m FT4 fields follow the same rules.
                    Case "15m"
                        ' Four FT4 contacts on 15m raise num15FT4 to 4 across four calls. Each
                        ' call raises it once, and no other FT4 band counter changes.
                        num15FT4 = num15FT4 + 1
                        If InStr(tempDXCC15FT4, strDXCC) = 0 Then
                            tempDXCC15FT4 = tempDXCC15FT4 & strDXCC & vbCrLf
                            numDXCC15FT4 = numDXCC15FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15FT4, strDXCC) = 0 Then
                                tempDXCCcfd15FT4 = tempDXCCcfd15FT4 & strDXCC & vbCrLf
                                numDXCCcfd15FT4 = numDXCCcfd15FT4 + 1
                            End If
                        End If

                        ' With zones 14, 25 and 14 on 15m FT4, the list holds two entries and
                        ' numWAZ15FT4 is 2.
                        If strWAZ <> "" And InStr(tempWAZ15FT4, strWAZ) = 0 Then
                            tempWAZ15FT4 = tempWAZ15FT4 & strWAZ & vbCrLf
                            numWAZ15FT4 = numWAZ15FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15FT4, strWAZ) = 0 Then
                                tempWAZcfd15FT4 = tempWAZcfd15FT4 & strWAZ & vbCrLf
                                numWAZcfd15FT4 = numWAZcfd15FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS15FT4, strWAS) = 0 Then
                            tempWAS15FT4 = tempWAS15FT4 & strWAS & vbCrLf
                            numWAS15FT4 = numWAS15FT4 + 1
                        End If

                        ' A nonzero contact with an empty WAS value passes the outer test and
                        ' fails the inner one, so numWAScfd15FT4 stays the same.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15FT4, strWAS) = 0 Then
                                tempWAScfd15FT4 = tempWAScfd15FT4 & strWAS & vbCrLf
                                numWAScfd15FT4 = numWAScfd15FT4 + 1
                            End If
                        End If
                    ' The 12m FT4 fields follow the same rules.
                    Case "12m"
                        ' 12m FT4 contacts are counted here, before the distinct-value steps,
                        ' whatever their DXCC, WAZ or WAS values.
                        num12FT4 = num12FT4 + 1
                        If InStr(tempDXCC12FT4, strDXCC) = 0 Then
                            tempDXCC12FT4 = tempDXCC12FT4 & strDXCC & vbCrLf
                            numDXCC12FT4 = numDXCC12FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12FT4, strDXCC) = 0 Then
                                tempDXCCcfd12FT4 = tempDXCCcfd12FT4 & strDXCC & vbCrLf
                                numDXCCcfd12FT4 = numDXCCcfd12FT4 + 1
                            End If
                        End If

                        ' The 12m FT4 zone list is separate from every other band's. Zone 14 first
                        ' seen on 10m FT4 is still appended here on its first 12m FT4 contact.
                        If strWAZ <> "" And InStr(tempWAZ12FT4, strWAZ) = 0 Then
                            tempWAZ12FT4 = tempWAZ12FT4 & strWAZ & vbCrLf
                            numWAZ12FT4 = numWAZ12FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12FT4, strWAZ) = 0 Then
                                tempWAZcfd12FT4 = tempWAZcfd12FT4 & strWAZ & vbCrLf
                                numWAZcfd12FT4 = numWAZcfd12FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS12FT4, strWAS) = 0 Then
                            tempWAS12FT4 = tempWAS12FT4 & strWAS & vbCrLf
                            numWAS12FT4 = numWAS12FT4 + 1
                        End If

                        ' For 12m FT4 WAS values A (1, 0) and B (0, 0), numWAS12FT4 is 2 and
                        ' numWAScfd12FT4 is 1.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12FT4, strWAS) = 0 Then
                                tempWAScfd12FT4 = tempWAScfd12FT4 & strWAS & vbCrLf
                                numWAScfd12FT4 = numWAScfd12FT4 + 1
                            End If
                        End If
                    ' The 10m FT4 fields follow the same rules.
                    Case "10m"
                        ' Each 10m FT4 contact raises num10FT4 by exactly one, however many of the
                        ' lists below change on that call.
                        num10FT4 = num10FT4 + 1
                        If InStr(tempDXCC10FT4, strDXCC) = 0 Then
                            tempDXCC10FT4 = tempDXCC10FT4 & strDXCC & vbCrLf
                            numDXCC10FT4 = numDXCC10FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10FT4, strDXCC) = 0 Then
                                tempDXCCcfd10FT4 = tempDXCCcfd10FT4 & strDXCC & vbCrLf
                                numDXCCcfd10FT4 = numDXCCcfd10FT4 + 1
                            End If
                        End If

                        ' Zones 14 and 25 on 10m FT4 at (0, 0) and (1, 0) give numWAZ10FT4 2 and
                        ' numWAZcfd10FT4 1, once the step after this one has run.
                        If strWAZ <> "" And InStr(tempWAZ10FT4, strWAZ) = 0 Then
                            tempWAZ10FT4 = tempWAZ10FT4 & strWAZ & vbCrLf
                            numWAZ10FT4 = numWAZ10FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10FT4, strWAZ) = 0 Then
                                tempWAZcfd10FT4 = tempWAZcfd10FT4 & strWAZ & vbCrLf
                                numWAZcfd10FT4 = numWAZcfd10FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS10FT4, strWAS) = 0 Then
                            tempWAS10FT4 = tempWAS10FT4 & strWAS & vbCrLf
                            numWAS10FT4 = numWAS10FT4 + 1
                        End If

                        ' The 10m FT4 WAS cfd step needs a nonzero flag and a non-empty WAS value.
                        ' Either one missing leaves tempWAScfd10FT4 unchanged.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10FT4, strWAS) = 0 Then
                                tempWAScfd10FT4 = tempWAScfd10FT4 & strWAS & vbCrLf
                                numWAScfd10FT4 = numWAScfd10FT4 + 1
                            End If
                        End If
                    ' The 6m FT4 fields follow the same rules.
                    Case "6m"
                        ' "6m" is matched literally. An FT4 contact on "6M" raises numOthersFT4
                        ' instead of num6FT4.
                        num6FT4 = num6FT4 + 1
                        If InStr(tempDXCC6FT4, strDXCC) = 0 Then
                            tempDXCC6FT4 = tempDXCC6FT4 & strDXCC & vbCrLf
                            numDXCC6FT4 = numDXCC6FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6FT4, strDXCC) = 0 Then
                                tempDXCCcfd6FT4 = tempDXCCcfd6FT4 & strDXCC & vbCrLf
                                numDXCCcfd6FT4 = numDXCCcfd6FT4 + 1
                            End If
                        End If

                        ' The 6m FT4 zone list grows by one entry per new non-empty zone. Three
                        ' contacts in zone 14 add one entry.
                        If strWAZ <> "" And InStr(tempWAZ6FT4, strWAZ) = 0 Then
                            tempWAZ6FT4 = tempWAZ6FT4 & strWAZ & vbCrLf
                            numWAZ6FT4 = numWAZ6FT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6FT4, strWAZ) = 0 Then
                                tempWAZcfd6FT4 = tempWAZcfd6FT4 & strWAZ & vbCrLf
                                numWAZcfd6FT4 = numWAZcfd6FT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6FT4, strWAS) = 0 Then
                            tempWAS6FT4 = tempWAS6FT4 & strWAS & vbCrLf
                            numWAS6FT4 = numWAS6FT4 + 1
                        End If

                        ' After this step the FT4 family is done with this contact. CW, FT8 and
                        ' the other families' fields are not touched in an FT4 call.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6FT4, strWAS) = 0 Then
                                tempWAScfd6FT4 = tempWAScfd6FT4 & strWAS & vbCrLf
                                numWAScfd6FT4 = numWAScfd6FT4 + 1
                            End If
                        End If
                    ' FT4 contacts on any unlisted band are pooled here. The FT4 band counters
                    ' plus numOthersFT4 add up to numTotalFT4.
                    Case Else
                        ' numOthersFT4 counts FT4 contacts on any unnamed band. One contact each
                        ' on "2m" and "70cm" gives 2.
                        numOthersFT4 = numOthersFT4 + 1
                        ' One list covers every unnamed band in FT4, so DXCC X on "2m" and on
                        ' "70cm" is counted once in numDXCCOthersFT4.
                        If InStr(tempDXCCOthersFT4, strDXCC) = 0 Then
                            tempDXCCOthersFT4 = tempDXCCOthersFT4 & strDXCC & vbCrLf
                            numDXCCOthersFT4 = numDXCCOthersFT4 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfdOthersFT4, strDXCC) = 0 Then
                                tempDXCCcfdOthersFT4 = tempDXCCcfdOthersFT4 & strDXCC & vbCrLf
                                numDXCCcfdOthersFT4 = numDXCCcfdOthersFT4 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZOthersFT4, strWAZ) = 0 Then
                            tempWAZOthersFT4 = tempWAZOthersFT4 & strWAZ & vbCrLf
                            numWAZOthersFT4 = numWAZOthersFT4 + 1
                        End If

                        ' Confirmed zones on unnamed FT4 bands are pooled here. A zone confirmed
                        ' on "2m" is already present when a later "70cm" contact in that zone is
                        ' nonzero.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfdOthersFT4, strWAZ) = 0 Then
                                tempWAZcfdOthersFT4 = tempWAZcfdOthersFT4 & strWAZ & vbCrLf
                                numWAZcfdOthersFT4 = numWAZcfdOthersFT4 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWASOthersFT4, strWAS) = 0 Then
                            tempWASOthersFT4 = tempWASOthersFT4 & strWAS & vbCrLf
                            numWASOthersFT4 = numWASOthersFT4 + 1
                        End If

                        ' This is the last FT4 step. For WAS A at (0, 0) on "2m" and then at (1,
                        ' 0) on "70cm", tempWAScfdOthersFT4 gets A on the second call.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfdOthersFT4, strWAS) = 0 Then
                                tempWAScfdOthersFT4 = tempWAScfdOthersFT4 & strWAS & vbCrLf
                                numWAScfdOthersFT4 = numWAScfdOthersFT4 + 1
                            End If
                        End If
                End Select
            ' FT8 has the same layout as CW and FT4, with fields suffixed FT8.
            Case "FT8"
                ' Counts every FT8 contact once per call. Six FT8 contacts across 20m and an
                ' unnamed band give numTotalFT8 6, whatever the band split below.
                numTotalFT8 = numTotalFT8 + 1
                ' The FT8 mode-wide list is separate from FT4's. DXCC X worked in FT4 is still new
                ' here on its first FT8 contact.
                If InStr(tempDXCCTotalFT8, strDXCC) = 0 Then
                    tempDXCCTotalFT8 = tempDXCCTotalFT8 & strDXCC & vbCrLf
                    numDXCCTotalFT8 = numDXCCTotalFT8 + 1
                End If

                ' For example, two FT8 contacts with the same DXCC value, the first with posQSL
                ' and posLOTW both zero and the second with posLOTW nonzero, leave numDXCCTotalFT8
                ' at 1 and raise numDXCCcfdTotalFT8 from 0 to 1 on the second contact.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' This search reads tempDXCCcfdTotalFT8. The worked list above has no effect
                    ' on whether a value is appended here.
                    If InStr(tempDXCCcfdTotalFT8, strDXCC) = 0 Then
                        tempDXCCcfdTotalFT8 = tempDXCCcfdTotalFT8 & strDXCC & vbCrLf
                        numDXCCcfdTotalFT8 = numDXCCcfdTotalFT8 + 1
                    End If
                End If

                ' For example, FT8 contacts with WAZ values 3, 3 and 5 leave numWAZTotalFT8 at 2
                ' and tempWAZTotalFT8 holding two entries.
                If strWAZ <> "" And InStr(tempWAZTotalFT8, strWAZ) = 0 Then
                    ' A repeat of zone 3 from the existing example finds it with InStr and skips
                    ' this line, so the list keeps one entry per zone as first seen.
                    tempWAZTotalFT8 = tempWAZTotalFT8 & strWAZ & vbCrLf
                    numWAZTotalFT8 = numWAZTotalFT8 + 1
                End If

                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' The FT8 cfd zone list uses the nested guards. For zone 14 at (0, 0) and then
                    ' (0, 4), this line runs on the second contact.
                    If strWAZ <> "" And InStr(tempWAZcfdTotalFT8, strWAZ) = 0 Then
                        tempWAZcfdTotalFT8 = tempWAZcfdTotalFT8 & strWAZ & vbCrLf
                        numWAZcfdTotalFT8 = numWAZcfdTotalFT8 + 1
                    End If
                End If

                ' For example, FT8 contacts with strWAS values A, empty and A leave numWASTotalFT8
                ' at 1 while numTotalFT8 reaches 3.
                If strWAS <> "" And InStr(tempWASTotalFT8, strWAS) = 0 Then
                    ' The empty middle contact in the existing example fails the strWAS <> ""
                    ' test, so this line runs only for the first A.
                    tempWASTotalFT8 = tempWASTotalFT8 & strWAS & vbCrLf
                    numWASTotalFT8 = numWASTotalFT8 + 1
                End If

                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' A WAS value joins tempWAScfdTotalFT8 only once, on its first FT8 contact
                    ' with a nonzero posQSL or posLOTW.
                    If strWAS <> "" And InStr(tempWAScfdTotalFT8, strWAS) = 0 Then
                        tempWAScfdTotalFT8 = tempWAScfdTotalFT8 & strWAS & vbCrLf
                        numWAScfdTotalFT8 = numWAScfdTotalFT8 + 1
                    End If
                End If

                ' FT8 band split. Each contact raises exactly one band counter or numOthersFT8.
                Select Case strBand
                    ' The 160m FT8 fields follow the same rules as the mode-wide FT8 fields.
                    Case "160m"
                        ' A 160m FT8 contact raises this counter once. Contacts on 160m and 80m
                        ' raise num160FT8 and num80FT8 by one each.
                        num160FT8 = num160FT8 + 1
                        If InStr(tempDXCC160FT8, strDXCC) = 0 Then
                            tempDXCC160FT8 = tempDXCC160FT8 & strDXCC & vbCrLf
                            numDXCC160FT8 = numDXCC160FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' The 160m FT8 cfd DXCC list is independent of the 160m CW list. A
                            ' value confirmed in CW on 160m is new here on its first nonzero 160m
                            ' FT8 contact.
                            If InStr(tempDXCCcfd160FT8, strDXCC) = 0 Then
                                tempDXCCcfd160FT8 = tempDXCCcfd160FT8 & strDXCC & vbCrLf
                                numDXCCcfd160FT8 = numDXCCcfd160FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ160FT8, strWAZ) = 0 Then
                            tempWAZ160FT8 = tempWAZ160FT8 & strWAZ & vbCrLf
                            numWAZ160FT8 = numWAZ160FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd160FT8, strWAZ) = 0 Then
                                tempWAZcfd160FT8 = tempWAZcfd160FT8 & strWAZ & vbCrLf
                                numWAZcfd160FT8 = numWAZcfd160FT8 + 1
                            End If
                        End If

                        ' For 160m FT8 WAS values A and A, the second contact finds A already
                        ' present, and numWAS160FT8 stays at 1.
                        If strWAS <> "" And InStr(tempWAS160FT8, strWAS) = 0 Then
                            tempWAS160FT8 = tempWAS160FT8 & strWAS & vbCrLf
                            numWAS160FT8 = numWAS160FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd160FT8, strWAS) = 0 Then
                                tempWAScfd160FT8 = tempWAScfd160FT8 & strWAS & vbCrLf
                                numWAScfd160FT8 = numWAScfd160FT8 + 1
                            End If
                        End If
                    ' The 80m FT8 fields follow the same rules.
                    Case "80m"
                        ' This counter is raised before the 80m FT8 distinct-value checks, so
                        ' repeated contacts with the same DXCC value still each add 1.
                        num80FT8 = num80FT8 + 1
                        If InStr(tempDXCC80FT8, strDXCC) = 0 Then
                            tempDXCC80FT8 = tempDXCC80FT8 & strDXCC & vbCrLf
                            numDXCC80FT8 = numDXCC80FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd80FT8, strDXCC) = 0 Then
                                tempDXCCcfd80FT8 = tempDXCCcfd80FT8 & strDXCC & vbCrLf
                                numDXCCcfd80FT8 = numDXCCcfd80FT8 + 1
                            End If
                        End If

                        ' Zones 14, 25 and 14 on 80m FT8 give numWAZ80FT8 2. The list text holds
                        ' 14 followed by 25.
                        If strWAZ <> "" And InStr(tempWAZ80FT8, strWAZ) = 0 Then
                            tempWAZ80FT8 = tempWAZ80FT8 & strWAZ & vbCrLf
                            numWAZ80FT8 = numWAZ80FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd80FT8, strWAZ) = 0 Then
                                tempWAZcfd80FT8 = tempWAZcfd80FT8 & strWAZ & vbCrLf
                                numWAZcfd80FT8 = numWAZcfd80FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80FT8, strWAS) = 0 Then
                            tempWAS80FT8 = tempWAS80FT8 & strWAS & vbCrLf
                            numWAS80FT8 = numWAS80FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80FT8, strWAS) = 0 Then
                                tempWAScfd80FT8 = tempWAScfd80FT8 & strWAS & vbCrLf
                                numWAScfd80FT8 = numWAScfd80FT8 + 1
                            End If
                        End If
                    ' The 40m FT8 fields follow the same rules.
                    Case "40m"
                        ' Each 40m FT8 contact lands here once. Three such contacts raise num40FT8
                        ' by 3 over three calls.
                        num40FT8 = num40FT8 + 1
                        If InStr(tempDXCC40FT8, strDXCC) = 0 Then
                            tempDXCC40FT8 = tempDXCC40FT8 & strDXCC & vbCrLf
                            numDXCC40FT8 = numDXCC40FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd40FT8, strDXCC) = 0 Then
                                tempDXCCcfd40FT8 = tempDXCCcfd40FT8 & strDXCC & vbCrLf
                                numDXCCcfd40FT8 = numDXCCcfd40FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ40FT8, strWAZ) = 0 Then
                            tempWAZ40FT8 = tempWAZ40FT8 & strWAZ & vbCrLf
                            numWAZ40FT8 = numWAZ40FT8 + 1
                        End If

                        ' For 40m FT8 zone 25 at (1, 0) on its first contact, both tempWAZ40FT8
                        ' and tempWAZcfd40FT8 gain the zone in the same call.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40FT8, strWAZ) = 0 Then
                                tempWAZcfd40FT8 = tempWAZcfd40FT8 & strWAZ & vbCrLf
                                numWAZcfd40FT8 = numWAZcfd40FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS40FT8, strWAS) = 0 Then
                            tempWAS40FT8 = tempWAS40FT8 & strWAS & vbCrLf
                            numWAS40FT8 = numWAS40FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40FT8, strWAS) = 0 Then
                                tempWAScfd40FT8 = tempWAScfd40FT8 & strWAS & vbCrLf
                                numWAScfd40FT8 = numWAScfd40FT8 + 1
                            End If
                        End If
                    ' The 30m FT8 fields follow the same rules.
                    Case "30m"
                        ' 30m FT8 contacts are counted here before the checks. Contacts on "30m"
                        ' and "30 m" split between num30FT8 and numOthersFT8.
                        num30FT8 = num30FT8 + 1
                        If InStr(tempDXCC30FT8, strDXCC) = 0 Then
                            tempDXCC30FT8 = tempDXCC30FT8 & strDXCC & vbCrLf
                            numDXCC30FT8 = numDXCC30FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd30FT8, strDXCC) = 0 Then
                                tempDXCCcfd30FT8 = tempDXCCcfd30FT8 & strDXCC & vbCrLf
                                numDXCCcfd30FT8 = numDXCCcfd30FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ30FT8, strWAZ) = 0 Then
                            tempWAZ30FT8 = tempWAZ30FT8 & strWAZ & vbCrLf
                            numWAZ30FT8 = numWAZ30FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd30FT8, strWAZ) = 0 Then
                                tempWAZcfd30FT8 = tempWAZcfd30FT8 & strWAZ & vbCrLf
                                numWAZcfd30FT8 = numWAZcfd30FT8 + 1
                            End If
                        End If

                        ' An empty WAS value on 30m FT8 leaves tempWAS30FT8 unchanged. The 30m
                        ' DXCC and WAZ steps have already run.
                        If strWAS <> "" And InStr(tempWAS30FT8, strWAS) = 0 Then
                            tempWAS30FT8 = tempWAS30FT8 & strWAS & vbCrLf
                            numWAS30FT8 = numWAS30FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd30FT8, strWAS) = 0 Then
                                tempWAScfd30FT8 = tempWAScfd30FT8 & strWAS & vbCrLf
                                numWAScfd30FT8 = numWAScfd30FT8 + 1
                            End If
                        End If
                    ' The 20m FT8 fields follow the same rules.
                    Case "20m"
                        ' For 20m FT8 contacts with DXCC X, X and Y, num20FT8 reaches 3 and
                        ' numDXCC20FT8 reaches 2.
                        num20FT8 = num20FT8 + 1
                        If InStr(tempDXCC20FT8, strDXCC) = 0 Then
                            tempDXCC20FT8 = tempDXCC20FT8 & strDXCC & vbCrLf
                            numDXCC20FT8 = numDXCC20FT8 + 1
                        End If

                        ' 20m FT8 confirmed DXCC values need a nonzero flag. X at (0, 0) and Y at
                        ' (2, 0) give numDXCC20FT8 2 and numDXCCcfd20FT8 1.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd20FT8, strDXCC) = 0 Then
                                tempDXCCcfd20FT8 = tempDXCCcfd20FT8 & strDXCC & vbCrLf
                                numDXCCcfd20FT8 = numDXCCcfd20FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ20FT8, strWAZ) = 0 Then
                            tempWAZ20FT8 = tempWAZ20FT8 & strWAZ & vbCrLf
                            numWAZ20FT8 = numWAZ20FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20FT8, strWAZ) = 0 Then
                                tempWAZcfd20FT8 = tempWAZcfd20FT8 & strWAZ & vbCrLf
                                numWAZcfd20FT8 = numWAZcfd20FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS20FT8, strWAS) = 0 Then
                            tempWAS20FT8 = tempWAS20FT8 & strWAS & vbCrLf
                            numWAS20FT8 = numWAS20FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20FT8, strWAS) = 0 Then
                                tempWAScfd20FT8 = tempWAScfd20FT8 & strWAS & vbCrLf
                                numWAScfd20FT8 = numWAScfd20FT8 + 1
                            End If
                        End If
                    ' The 17m FT8 fields follow the same rules.
                    Case "17m"
                        ' 17m FT8 contacts are counted here and in no other band counter.
                        ' numTotalFT8 was already raised for them.
                        num17FT8 = num17FT8 + 1
                        If InStr(tempDXCC17FT8, strDXCC) = 0 Then
                            tempDXCC17FT8 = tempDXCC17FT8 & strDXCC & vbCrLf
                            numDXCC17FT8 = numDXCC17FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17FT8, strDXCC) = 0 Then
                                tempDXCCcfd17FT8 = tempDXCCcfd17FT8 & strDXCC & vbCrLf
                                numDXCCcfd17FT8 = numDXCCcfd17FT8 + 1
                            End If
                        End If

                        ' With zones 14 and 14 on 17m FT8, the second contact finds 14 already
                        ' present, and numWAZ17FT8 stays at 1.
                        If strWAZ <> "" And InStr(tempWAZ17FT8, strWAZ) = 0 Then
                            tempWAZ17FT8 = tempWAZ17FT8 & strWAZ & vbCrLf
                            numWAZ17FT8 = numWAZ17FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd17FT8, strWAZ) = 0 Then
                                tempWAZcfd17FT8 = tempWAZcfd17FT8 & strWAZ & vbCrLf
                                numWAZcfd17FT8 = numWAZcfd17FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS17FT8, strWAS) = 0 Then
                            tempWAS17FT8 = tempWAS17FT8 & strWAS & vbCrLf
                            numWAS17FT8 = numWAS17FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17FT8, strWAS) = 0 Then
                                tempWAScfd17FT8 = tempWAScfd17FT8 & strWAS & vbCrLf
                                numWAScfd17FT8 = numWAScfd17FT8 + 1
                            End If
                        End If
                    ' The 15m FT8 fields follow the same rules.
                    Case "15m"
                        ' Each call for a 15m FT8 contact raises this counter by one, whether or
                        ' not any list below changes.
                        num15FT8 = num15FT8 + 1
                        If InStr(tempDXCC15FT8, strDXCC) = 0 Then
                            tempDXCC15FT8 = tempDXCC15FT8 & strDXCC & vbCrLf
                            numDXCC15FT8 = numDXCC15FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15FT8, strDXCC) = 0 Then
                                tempDXCCcfd15FT8 = tempDXCCcfd15FT8 & strDXCC & vbCrLf
                                numDXCCcfd15FT8 = numDXCCcfd15FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ15FT8, strWAZ) = 0 Then
                            tempWAZ15FT8 = tempWAZ15FT8 & strWAZ & vbCrLf
                            numWAZ15FT8 = numWAZ15FT8 + 1
                        End If

                        ' Both guards must hold. A 15m FT8 contact at (1, 0) with an empty zone
                        ' leaves tempWAZcfd15FT8 unchanged.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15FT8, strWAZ) = 0 Then
                                tempWAZcfd15FT8 = tempWAZcfd15FT8 & strWAZ & vbCrLf
                                numWAZcfd15FT8 = numWAZcfd15FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS15FT8, strWAS) = 0 Then
                            tempWAS15FT8 = tempWAS15FT8 & strWAS & vbCrLf
                            numWAS15FT8 = numWAS15FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15FT8, strWAS) = 0 Then
                                tempWAScfd15FT8 = tempWAScfd15FT8 & strWAS & vbCrLf
                                numWAScfd15FT8 = numWAScfd15FT8 + 1
                            End If
                        End If
                    ' The 12m FT8 fields follow the same rules.
                    Case "12m"
                        ' 12m FT8 contacts reach this case only with strBand exactly "12m". Other
                        ' spellings are pooled in numOthersFT8.
                        num12FT8 = num12FT8 + 1
                        If InStr(tempDXCC12FT8, strDXCC) = 0 Then
                            tempDXCC12FT8 = tempDXCC12FT8 & strDXCC & vbCrLf
                            numDXCC12FT8 = numDXCC12FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12FT8, strDXCC) = 0 Then
                                tempDXCCcfd12FT8 = tempDXCCcfd12FT8 & strDXCC & vbCrLf
                                numDXCCcfd12FT8 = numDXCCcfd12FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ12FT8, strWAZ) = 0 Then
                            tempWAZ12FT8 = tempWAZ12FT8 & strWAZ & vbCrLf
                            numWAZ12FT8 = numWAZ12FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12FT8, strWAZ) = 0 Then
                                tempWAZcfd12FT8 = tempWAZcfd12FT8 & strWAZ & vbCrLf
                                numWAZcfd12FT8 = numWAZcfd12FT8 + 1
                            End If
                        End If

                        ' WAS values A, B and A on 12m FT8 give numWAS12FT8 2. The list holds A,
                        ' then B.
                        If strWAS <> "" And InStr(tempWAS12FT8, strWAS) = 0 Then
                            tempWAS12FT8 = tempWAS12FT8 & strWAS & vbCrLf
                            numWAS12FT8 = numWAS12FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12FT8, strWAS) = 0 Then
                                tempWAScfd12FT8 = tempWAScfd12FT8 & strWAS & vbCrLf
                                numWAScfd12FT8 = numWAScfd12FT8 + 1
                            End If
                        End If
                    ' The 10m FT8 fields follow the same rules.
                    Case "10m"
                        ' For two 10m FT8 contacts and one on 12m, num10FT8 is 2 and num12FT8 is
                        ' 1.
                        num10FT8 = num10FT8 + 1
                        If InStr(tempDXCC10FT8, strDXCC) = 0 Then
                            tempDXCC10FT8 = tempDXCC10FT8 & strDXCC & vbCrLf
                            numDXCC10FT8 = numDXCC10FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10FT8, strDXCC) = 0 Then
                                tempDXCCcfd10FT8 = tempDXCCcfd10FT8 & strDXCC & vbCrLf
                                numDXCCcfd10FT8 = numDXCCcfd10FT8 + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ10FT8, strWAZ) = 0 Then
                            tempWAZ10FT8 = tempWAZ10FT8 & strWAZ & vbCrLf
                            numWAZ10FT8 = numWAZ10FT8 + 1
                        End If

                        ' Zone 25 on 10m FT8 at (0, 0), then at (0, 1), joins tempWAZcfd10FT8 on
                        ' the second contact only.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10FT8, strWAZ) = 0 Then
                                tempWAZcfd10FT8 = tempWAZcfd10FT8 & strWAZ & vbCrLf
                                numWAZcfd10FT8 = numWAZcfd10FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS10FT8, strWAS) = 0 Then
                            tempWAS10FT8 = tempWAS10FT8 & strWAS & vbCrLf
                            numWAS10FT8 = numWAS10FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10FT8, strWAS) = 0 Then
                                tempWAScfd10FT8 = tempWAScfd10FT8 & strWAS & vbCrLf
                                numWAScfd10FT8 = numWAScfd10FT8 + 1
                            End If
                        End If
                    ' The 6m FT8 fields follow the same rules.
                    Case "6m"
                        ' 6m is the last named band for FT8. Anything else goes to the Case Else
                        ' below.
                        num6FT8 = num6FT8 + 1
                        If InStr(tempDXCC6FT8, strDXCC) = 0 Then
                            tempDXCC6FT8 = tempDXCC6FT8 & strDXCC & vbCrLf
                            numDXCC6FT8 = numDXCC6FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6FT8, strDXCC) = 0 Then
                                tempDXCCcfd6FT8 = tempDXCCcfd6FT8 & strDXCC & vbCrLf
                                numDXCCcfd6FT8 = numDXCCcfd6FT8 + 1
                            End If
                        End If

                        ' The 6m FT8 zone list is separate from the 6m CW list. The same zone
                        ' appears in both if worked in both modes.
                        If strWAZ <> "" And InStr(tempWAZ6FT8, strWAZ) = 0 Then
                            tempWAZ6FT8 = tempWAZ6FT8 & strWAZ & vbCrLf
                            numWAZ6FT8 = numWAZ6FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6FT8, strWAZ) = 0 Then
                                tempWAZcfd6FT8 = tempWAZcfd6FT8 & strWAZ & vbCrLf
                                numWAZcfd6FT8 = numWAZcfd6FT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6FT8, strWAS) = 0 Then
                            tempWAS6FT8 = tempWAS6FT8 & strWAS & vbCrLf
                            numWAS6FT8 = numWAS6FT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6FT8, strWAS) = 0 Then
                                tempWAScfd6FT8 = tempWAScfd6FT8 & strWAS & vbCrLf
                                numWAScfd6FT8 = numWAScfd6FT8 + 1
                            End If
                        End If
                    ' FT8 contacts on any unlisted band are pooled here.
                    Case Else
                        ' numOthersFT8 counts FT8 contacts on every unnamed band together.
                        ' Contacts on "2m" and "70cm" give 2.
                        numOthersFT8 = numOthersFT8 + 1
                        If InStr(tempDXCCOthersFT8, strDXCC) = 0 Then
                            tempDXCCOthersFT8 = tempDXCCOthersFT8 & strDXCC & vbCrLf
                            numDXCCOthersFT8 = numDXCCOthersFT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfdOthersFT8, strDXCC) = 0 Then
                                tempDXCCcfdOthersFT8 = tempDXCCcfdOthersFT8 & strDXCC & vbCrLf
                                numDXCCcfdOthersFT8 = numDXCCcfdOthersFT8 + 1
                            End If
                        End If

                        ' Zones from every unnamed FT8 band share this list. Zone 14 on "2m" and
                        ' then on "70cm" is counted once.
                        If strWAZ <> "" And InStr(tempWAZOthersFT8, strWAZ) = 0 Then
                            tempWAZOthersFT8 = tempWAZOthersFT8 & strWAZ & vbCrLf
                            numWAZOthersFT8 = numWAZOthersFT8 + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfdOthersFT8, strWAZ) = 0 Then
                                tempWAZcfdOthersFT8 = tempWAZcfdOthersFT8 & strWAZ & vbCrLf
                                numWAZcfdOthersFT8 = numWAZcfdOthersFT8 + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWASOthersFT8, strWAS) = 0 Then
                            tempWASOthersFT8 = tempWASOthersFT8 & strWAS & vbCrLf
                            numWASOthersFT8 = numWASOthersFT8 + 1
                        End If

                        ' This is the last FT8 step. With WAS A at (0, 0) and then (1, 0) on
                        ' unnamed bands, the append to tempWAScfdOthersFT8 happens on the second
                        ' call.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfdOthersFT8, strWAS) = 0 Then
                                tempWAScfdOthersFT8 = tempWAScfdOthersFT8 & strWAS & vbCrLf
                                numWAScfdOthersFT8 = numWAScfdOthersFT8 + 1
                            End If
                        End If
                End Select
            ' PSK differs from the other named modes only in also keeping tempPSK. Its tallies
            ' otherwise follow the CW rules, with fields suffixed PSK.
            Case "PSK"
                ' This runs before the submode is recorded, so numTotalPSK counts contacts, not
                ' submodes.
                numTotalPSK = numTotalPSK + 1

                ' PSK also records the submode names seen, each followed by a single space rather
                ' than vbCrLf. No counter is kept for them, only the text.
                If InStr(tempPSK, strSubmode) = 0 Then
                    ' Submodes seen in PSK are appended in first-seen order, each followed by a
                    ' space. For submodes P1, P2 and P1, tempPSK becomes "P1 P2 ".
                    tempPSK = tempPSK & strSubmode & " "
                End If

                ' The DXCC tallies for PSK treat all submodes as one mode. Contacts in different
                ' submodes share tempDXCCTotalPSK.
                If InStr(tempDXCCTotalPSK, strDXCC) = 0 Then
                    ' PSK contacts with DXCC X in two different submodes share this list, so X is
                    ' appended once and numDXCCTotalPSK rises once.
                    tempDXCCTotalPSK = tempDXCCTotalPSK & strDXCC & vbCrLf
                    numDXCCTotalPSK = numDXCCTotalPSK + 1
                End If

                ' The PSK cfd DXCC step uses the same nonzero test as the other modes. Submode
                ' plays no part in whether a value joins tempDXCCcfdTotalPSK.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If InStr(tempDXCCcfdTotalPSK, strDXCC) = 0 Then
                        tempDXCCcfdTotalPSK = tempDXCCcfdTotalPSK & strDXCC & vbCrLf
                        numDXCCcfdTotalPSK = numDXCCcfdTotalPSK + 1
                    End If
                End If

                ' PSK zones 14 and 25, each in a different submode, give numWAZTotalPSK 2. The
                ' submode split is kept only in tempPSK.
                If strWAZ <> "" And InStr(tempWAZTotalPSK, strWAZ) = 0 Then
                    tempWAZTotalPSK = tempWAZTotalPSK & strWAZ & vbCrLf
                    numWAZTotalPSK = numWAZTotalPSK + 1
                End If

                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAZ <> "" And InStr(tempWAZcfdTotalPSK, strWAZ) = 0 Then
                        tempWAZcfdTotalPSK = tempWAZcfdTotalPSK & strWAZ & vbCrLf
                        numWAZcfdTotalPSK = numWAZcfdTotalPSK + 1
                    End If
                End If

                ' An empty strWAS leaves the PSK mode-wide WAS list as it is. numTotalPSK, already
                ' raised above, still counts the contact.
                If strWAS <> "" And InStr(tempWASTotalPSK, strWAS) = 0 Then
                    tempWASTotalPSK = tempWASTotalPSK & strWAS & vbCrLf
                    numWASTotalPSK = numWASTotalPSK + 1
                End If

                ' For PSK WAS A at (0, 0) and then (1, 0), tempWAScfdTotalPSK gains A on the
                ' second contact and numWAScfdTotalPSK becomes 1.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAS <> "" And InStr(tempWAScfdTotalPSK, strWAS) = 0 Then
                        tempWAScfdTotalPSK = tempWAScfdTotalPSK & strWAS & vbCrLf
                        numWAScfdTotalPSK = numWAScfdTotalPSK + 1
                    End If
                End If

                ' The PSK band split is by band only. Submodes are not separated per band.
                Select Case strBand
                    ' The 160m PSK fields follow the same rules as the mode-wide PSK fields.
                    Case "160m"
                        ' 160m PSK contacts raise this counter whatever their submode. Two
                        ' contacts in submodes P1 and P2 on 160m give num160PSK 2.
                        num160PSK = num160PSK + 1
                        If InStr(tempDXCC160PSK, strDXCC) = 0 Then
                            tempDXCC160PSK = tempDXCC160PSK & strDXCC & vbCrLf
                            numDXCC160PSK = numDXCC160PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' The 160m PSK cfd list gains a DXCC value on its first nonzero 160m
                            ' PSK contact, whichever submode that contact used.
                            If InStr(tempDXCCcfd160PSK, strDXCC) = 0 Then
                                tempDXCCcfd160PSK = tempDXCCcfd160PSK & strDXCC & vbCrLf
                                numDXCCcfd160PSK = numDXCCcfd160PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ160PSK, strWAZ) = 0 Then
                            tempWAZ160PSK = tempWAZ160PSK & strWAZ & vbCrLf
                            numWAZ160PSK = numWAZ160PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd160PSK, strWAZ) = 0 Then
                                tempWAZcfd160PSK = tempWAZcfd160PSK & strWAZ & vbCrLf
                                numWAZcfd160PSK = numWAZcfd160PSK + 1
                            End If
                        End If

                        ' For 160m PSK WAS values A and B, numWAS160PSK reaches 2, and the two
                        ' entries are kept in the order they were seen.
                        If strWAS <> "" And InStr(tempWAS160PSK, strWAS) = 0 Then
                            tempWAS160PSK = tempWAS160PSK & strWAS & vbCrLf
                            numWAS160PSK = numWAS160PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd160PSK, strWAS) = 0 Then
                                tempWAScfd160PSK = tempWAScfd160PSK & strWAS & vbCrLf
                                numWAScfd160PSK = numWAScfd160PSK + 1
                            End If
                        End If
                    ' The 80m PSK fields follow the same rules.
                    Case "80m"
                        ' Each 80m PSK contact adds 1 here. Contacts on "80m" and "80M" split
                        ' between num80PSK and numOthersPSK.
                        num80PSK = num80PSK + 1
                        If InStr(tempDXCC80PSK, strDXCC) = 0 Then
                            tempDXCC80PSK = tempDXCC80PSK & strDXCC & vbCrLf
                            numDXCC80PSK = numDXCC80PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd80PSK, strDXCC) = 0 Then
                                tempDXCCcfd80PSK = tempDXCCcfd80PSK & strDXCC & vbCrLf
                                numDXCCcfd80PSK = numDXCCcfd80PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ80PSK, strWAZ) = 0 Then
                            tempWAZ80PSK = tempWAZ80PSK & strWAZ & vbCrLf
                            numWAZ80PSK = numWAZ80PSK + 1
                        End If

                        ' Zone 14 at (0, 0) on 80m PSK and then at (1, 0) is appended to
                        ' tempWAZcfd80PSK on the second contact only.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd80PSK, strWAZ) = 0 Then
                                tempWAZcfd80PSK = tempWAZcfd80PSK & strWAZ & vbCrLf
                                numWAZcfd80PSK = numWAZcfd80PSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80PSK, strWAS) = 0 Then
                            tempWAS80PSK = tempWAS80PSK & strWAS & vbCrLf
                            numWAS80PSK = numWAS80PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80PSK, strWAS) = 0 Then
                                tempWAScfd80PSK = tempWAScfd80PSK & strWAS & vbCrLf
                                numWAScfd80PSK = numWAScfd80PSK + 1
                            End If
                        End If
                    ' The 40m PSK fields follow the same rules.
                    Case "40m"
                        ' 40m PSK contacts are counted here once per call, before any
                        ' distinct-value check.
                        num40PSK = num40PSK + 1
                        If InStr(tempDXCC40PSK, strDXCC) = 0 Then
                            tempDXCC40PSK = tempDXCC40PSK & strDXCC & vbCrLf
                            numDXCC40PSK = numDXCC40PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd40PSK, strDXCC) = 0 Then
                                tempDXCCcfd40PSK = tempDXCCcfd40PSK & strDXCC & vbCrLf
                                numDXCCcfd40PSK = numDXCCcfd40PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ40PSK, strWAZ) = 0 Then
                            tempWAZ40PSK = tempWAZ40PSK & strWAZ & vbCrLf
                            numWAZ40PSK = numWAZ40PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40PSK, strWAZ) = 0 Then
                                tempWAZcfd40PSK = tempWAZcfd40PSK & strWAZ & vbCrLf
                                numWAZcfd40PSK = numWAZcfd40PSK + 1
                            End If
                        End If

                        ' WAS values A, "" and A on 40m PSK give numWAS40PSK 1. The contact with
                        ' the empty value still counts in num40PSK.
                        If strWAS <> "" And InStr(tempWAS40PSK, strWAS) = 0 Then
                            tempWAS40PSK = tempWAS40PSK & strWAS & vbCrLf
                            numWAS40PSK = numWAS40PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40PSK, strWAS) = 0 Then
                                tempWAScfd40PSK = tempWAScfd40PSK & strWAS & vbCrLf
                                numWAScfd40PSK = numWAScfd40PSK + 1
                            End If
                        End If
                    ' The 30m PSK fields follow the same rules.
                    Case "30m"
                        ' 30m PSK contacts land here only. numTotalPSK has already counted them
                        ' above.
                        num30PSK = num30PSK + 1
                        If InStr(tempDXCC30PSK, strDXCC) = 0 Then
                            tempDXCC30PSK = tempDXCC30PSK & strDXCC & vbCrLf
                            numDXCC30PSK = numDXCC30PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd30PSK, strDXCC) = 0 Then
                                tempDXCCcfd30PSK = tempDXCCcfd30PSK & strDXCC & vbCrLf
                                numDXCCcfd30PSK = numDXCCcfd30PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ30PSK, strWAZ) = 0 Then
                            tempWAZ30PSK = tempWAZ30PSK & strWAZ & vbCrLf
                            numWAZ30PSK = numWAZ30PSK + 1
                        End If

                        ' The outer test needs only one nonzero flag. For 30m PSK zone 25 at (0,
                        ' 7), both guards pass and the zone is appended if it is new to
                        ' tempWAZcfd30PSK.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd30PSK, strWAZ) = 0 Then
                                tempWAZcfd30PSK = tempWAZcfd30PSK & strWAZ & vbCrLf
                                numWAZcfd30PSK = numWAZcfd30PSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS30PSK, strWAS) = 0 Then
                            tempWAS30PSK = tempWAS30PSK & strWAS & vbCrLf
                            numWAS30PSK = numWAS30PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd30PSK, strWAS) = 0 Then
                                tempWAScfd30PSK = tempWAScfd30PSK & strWAS & vbCrLf
                                numWAScfd30PSK = numWAScfd30PSK + 1
                            End If
                        End If
                    ' The 20m PSK fields follow the same rules.
                    Case "20m"
                        ' For 20m PSK contacts in submodes P1, P1 and P2, num20PSK reaches 3 and
                        ' tempPSK gains P1 and P2.
                        num20PSK = num20PSK + 1
                        If InStr(tempDXCC20PSK, strDXCC) = 0 Then
                            tempDXCC20PSK = tempDXCC20PSK & strDXCC & vbCrLf
                            numDXCC20PSK = numDXCC20PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd20PSK, strDXCC) = 0 Then
                                tempDXCCcfd20PSK = tempDXCCcfd20PSK & strDXCC & vbCrLf
                                numDXCCcfd20PSK = numDXCCcfd20PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ20PSK, strWAZ) = 0 Then
                            tempWAZ20PSK = tempWAZ20PSK & strWAZ & vbCrLf
                            numWAZ20PSK = numWAZ20PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20PSK, strWAZ) = 0 Then
                                tempWAZcfd20PSK = tempWAZcfd20PSK & strWAZ & vbCrLf
                                numWAZcfd20PSK = numWAZcfd20PSK + 1
                            End If
                        End If

                        ' The 20m PSK WAS list is separate from the PSK mode-wide list. A value
                        ' first seen on 40m PSK is new here on its first 20m PSK contact.
                        If strWAS <> "" And InStr(tempWAS20PSK, strWAS) = 0 Then
                            tempWAS20PSK = tempWAS20PSK & strWAS & vbCrLf
                            numWAS20PSK = numWAS20PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20PSK, strWAS) = 0 Then
                                tempWAScfd20PSK = tempWAScfd20PSK & strWAS & vbCrLf
                                numWAScfd20PSK = numWAScfd20PSK + 1
                            End If
                        End If
                    ' The 17m PSK fields follow the same rules.
                    Case "17m"
                        ' 17m PSK contacts add 1 here. The 17m PSK lists below see only those
                        ' contacts.
                        num17PSK = num17PSK + 1
                        If InStr(tempDXCC17PSK, strDXCC) = 0 Then
                            tempDXCC17PSK = tempDXCC17PSK & strDXCC & vbCrLf
                            numDXCC17PSK = numDXCC17PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17PSK, strDXCC) = 0 Then
                                tempDXCCcfd17PSK = tempDXCCcfd17PSK & strDXCC & vbCrLf
                                numDXCCcfd17PSK = numDXCCcfd17PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ17PSK, strWAZ) = 0 Then
                            tempWAZ17PSK = tempWAZ17PSK & strWAZ & vbCrLf
                            numWAZ17PSK = numWAZ17PSK + 1
                        End If

                        ' Zones confirmed on 17m PSK collect here. A zone confirmed on 15m PSK is
                        ' still new to this list.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd17PSK, strWAZ) = 0 Then
                                tempWAZcfd17PSK = tempWAZcfd17PSK & strWAZ & vbCrLf
                                numWAZcfd17PSK = numWAZcfd17PSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS17PSK, strWAS) = 0 Then
                            tempWAS17PSK = tempWAS17PSK & strWAS & vbCrLf
                            numWAS17PSK = numWAS17PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17PSK, strWAS) = 0 Then
                                tempWAScfd17PSK = tempWAScfd17PSK & strWAS & vbCrLf
                                numWAScfd17PSK = numWAScfd17PSK + 1
                            End If
                        End If
                    ' The 15m PSK fields follow the same rules.
                    Case "15m"
                        ' Each 15m PSK contact raises num15PSK by one, even when no list below
                        ' changes.
                        num15PSK = num15PSK + 1
                        If InStr(tempDXCC15PSK, strDXCC) = 0 Then
                            tempDXCC15PSK = tempDXCC15PSK & strDXCC & vbCrLf
                            numDXCC15PSK = numDXCC15PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15PSK, strDXCC) = 0 Then
                                tempDXCCcfd15PSK = tempDXCCcfd15PSK & strDXCC & vbCrLf
                                numDXCCcfd15PSK = numDXCCcfd15PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ15PSK, strWAZ) = 0 Then
                            tempWAZ15PSK = tempWAZ15PSK & strWAZ & vbCrLf
                            numWAZ15PSK = numWAZ15PSK + 1
                        End If

                        ' For 15m PSK zones 14 at (1, 0) and 14 at (0, 1), this step appends on
                        ' the first contact only.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15PSK, strWAZ) = 0 Then
                                tempWAZcfd15PSK = tempWAZcfd15PSK & strWAZ & vbCrLf
                                numWAZcfd15PSK = numWAZcfd15PSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS15PSK, strWAS) = 0 Then
                            tempWAS15PSK = tempWAS15PSK & strWAS & vbCrLf
                            numWAS15PSK = numWAS15PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15PSK, strWAS) = 0 Then
                                tempWAScfd15PSK = tempWAScfd15PSK & strWAS & vbCrLf
                                numWAScfd15PSK = numWAScfd15PSK + 1
                            End If
                        End If
                    ' The 12m PSK fields follow the same rules.
                    Case "12m"
                        ' 12m PSK contacts reach this case only with strBand exactly "12m".
                        num12PSK = num12PSK + 1
                        If InStr(tempDXCC12PSK, strDXCC) = 0 Then
                            tempDXCC12PSK = tempDXCC12PSK & strDXCC & vbCrLf
                            numDXCC12PSK = numDXCC12PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12PSK, strDXCC) = 0 Then
                                tempDXCCcfd12PSK = tempDXCCcfd12PSK & strDXCC & vbCrLf
                                numDXCCcfd12PSK = numDXCCcfd12PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ12PSK, strWAZ) = 0 Then
                            tempWAZ12PSK = tempWAZ12PSK & strWAZ & vbCrLf
                            numWAZ12PSK = numWAZ12PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12PSK, strWAZ) = 0 Then
                                tempWAZcfd12PSK = tempWAZcfd12PSK & strWAZ & vbCrLf
                                numWAZcfd12PSK = numWAZcfd12PSK + 1
                            End If
                        End If

                        ' WAS values A and B on 12m PSK give numWAS12PSK 2. An empty value on a
                        ' third contact changes nothing here.
                        If strWAS <> "" And InStr(tempWAS12PSK, strWAS) = 0 Then
                            tempWAS12PSK = tempWAS12PSK & strWAS & vbCrLf
                            numWAS12PSK = numWAS12PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12PSK, strWAS) = 0 Then
                                tempWAScfd12PSK = tempWAScfd12PSK & strWAS & vbCrLf
                                numWAScfd12PSK = numWAScfd12PSK + 1
                            End If
                        End If
                    ' The 10m PSK fields follow the same rules.
                    Case "10m"
                        ' For 10m PSK contacts on three calls, num10PSK reaches 3 whatever the
                        ' DXCC, zone and WAS values are.
                        num10PSK = num10PSK + 1
                        If InStr(tempDXCC10PSK, strDXCC) = 0 Then
                            tempDXCC10PSK = tempDXCC10PSK & strDXCC & vbCrLf
                            numDXCC10PSK = numDXCC10PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10PSK, strDXCC) = 0 Then
                                tempDXCCcfd10PSK = tempDXCCcfd10PSK & strDXCC & vbCrLf
                                numDXCCcfd10PSK = numDXCCcfd10PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ10PSK, strWAZ) = 0 Then
                            tempWAZ10PSK = tempWAZ10PSK & strWAZ & vbCrLf
                            numWAZ10PSK = numWAZ10PSK + 1
                        End If

                        ' Zone 25 on 10m PSK at (0, 0) stays out of tempWAZcfd10PSK until a 10m
                        ' PSK contact in that zone has a nonzero flag.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10PSK, strWAZ) = 0 Then
                                tempWAZcfd10PSK = tempWAZcfd10PSK & strWAZ & vbCrLf
                                numWAZcfd10PSK = numWAZcfd10PSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS10PSK, strWAS) = 0 Then
                            tempWAS10PSK = tempWAS10PSK & strWAS & vbCrLf
                            numWAS10PSK = numWAS10PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10PSK, strWAS) = 0 Then
                                tempWAScfd10PSK = tempWAScfd10PSK & strWAS & vbCrLf
                                numWAScfd10PSK = numWAScfd10PSK + 1
                            End If
                        End If
                    ' The 6m PSK fields follow the same rules.
                    Case "6m"
                        ' 6m is the last named band. A PSK contact on any other band text goes to
                        ' numOthersPSK below.
                        num6PSK = num6PSK + 1
                        If InStr(tempDXCC6PSK, strDXCC) = 0 Then
                            tempDXCC6PSK = tempDXCC6PSK & strDXCC & vbCrLf
                            numDXCC6PSK = numDXCC6PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6PSK, strDXCC) = 0 Then
                                tempDXCCcfd6PSK = tempDXCCcfd6PSK & strDXCC & vbCrLf
                                numDXCCcfd6PSK = numDXCCcfd6PSK + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ6PSK, strWAZ) = 0 Then
                            tempWAZ6PSK = tempWAZ6PSK & strWAZ & vbCrLf
                            numWAZ6PSK = numWAZ6PSK + 1
                        End If

                        ' The 6m PSK cfd zone list gains a zone once, on its first nonzero 6m PSK
                        ' contact with that zone.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6PSK, strWAZ) = 0 Then
                                tempWAZcfd6PSK = tempWAZcfd6PSK & strWAZ & vbCrLf
                                numWAZcfd6PSK = numWAZcfd6PSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6PSK, strWAS) = 0 Then
                            tempWAS6PSK = tempWAS6PSK & strWAS & vbCrLf
                            numWAS6PSK = numWAS6PSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6PSK, strWAS) = 0 Then
                                tempWAScfd6PSK = tempWAScfd6PSK & strWAS & vbCrLf
                                numWAScfd6PSK = numWAScfd6PSK + 1
                            End If
                        End If
                    ' PSK contacts on any unlisted band are pooled here. The PSK band counters
                    ' plus numOthersPSK add up to numTotalPSK.
                    Case Else
                        ' numOthersPSK counts PSK contacts on every unnamed band together. One
                        ' each on "2m" and "70cm" gives 2.
                        numOthersPSK = numOthersPSK + 1
                        If InStr(tempDXCCOthersPSK, strDXCC) = 0 Then
                            tempDXCCOthersPSK = tempDXCCOthersPSK & strDXCC & vbCrLf
                            numDXCCOthersPSK = numDXCCOthersPSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfdOthersPSK, strDXCC) = 0 Then
                                tempDXCCcfdOthersPSK = tempDXCCcfdOthersPSK & strDXCC & vbCrLf
                                numDXCCcfdOthersPSK = numDXCCcfdOthersPSK + 1
                            End If
                        End If

                        ' Zones from all unnamed PSK bands share this list, so zone 14 on two
                        ' unnamed bands counts once here.
                        If strWAZ <> "" And InStr(tempWAZOthersPSK, strWAZ) = 0 Then
                            tempWAZOthersPSK = tempWAZOthersPSK & strWAZ & vbCrLf
                            numWAZOthersPSK = numWAZOthersPSK + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfdOthersPSK, strWAZ) = 0 Then
                                tempWAZcfdOthersPSK = tempWAZcfdOthersPSK & strWAZ & vbCrLf
                                numWAZcfdOthersPSK = numWAZcfdOthersPSK + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWASOthersPSK, strWAS) = 0 Then
                            tempWASOthersPSK = tempWASOthersPSK & strWAS & vbCrLf
                            numWASOthersPSK = numWASOthersPSK + 1
                        End If

                        ' This is the last PSK step. WAS values confirmed on different unnamed PSK
                        ' bands are pooled in tempWAScfdOthersPSK.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfdOthersPSK, strWAS) = 0 Then
                                tempWAScfdOthersPSK = tempWAScfdOthersPSK & strWAS & vbCrLf
                                numWAScfdOthersPSK = numWAScfdOthersPSK + 1
                            End If
                        End If
                End Select
            ' RTTY has the same layout as CW, with fields suffixed RTTY.
            Case "RTTY"
                ' Counts every RTTY contact once. Four RTTY contacts with two DXCC values give
                ' numTotalRTTY 4 and, after the next step, numDXCCTotalRTTY 2.
                numTotalRTTY = numTotalRTTY + 1
                ' The RTTY DXCC list is separate from every other mode's. A value worked in CW is
                ' still new here on its first RTTY contact.
                If InStr(tempDXCCTotalRTTY, strDXCC) = 0 Then
                    tempDXCCTotalRTTY = tempDXCCTotalRTTY & strDXCC & vbCrLf
                    numDXCCTotalRTTY = numDXCCTotalRTTY + 1
                End If

                ' The cfd RTTY DXCC list grows only on contacts where posQSL or posLOTW is
                ' nonzero.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If InStr(tempDXCCcfdTotalRTTY, strDXCC) = 0 Then
                        tempDXCCcfdTotalRTTY = tempDXCCcfdTotalRTTY & strDXCC & vbCrLf
                        numDXCCcfdTotalRTTY = numDXCCcfdTotalRTTY + 1
                    End If
                End If

                ' RTTY zones 14, 25 and 14 leave numWAZTotalRTTY at 2. A contact with an empty
                ' zone adds nothing here.
                If strWAZ <> "" And InStr(tempWAZTotalRTTY, strWAZ) = 0 Then
                    tempWAZTotalRTTY = tempWAZTotalRTTY & strWAZ & vbCrLf
                    numWAZTotalRTTY = numWAZTotalRTTY + 1
                End If

                ' For RTTY zone 25 at (0, 0) and then (1, 0), the cfd zone list gains 25 on the
                ' second contact.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAZ <> "" And InStr(tempWAZcfdTotalRTTY, strWAZ) = 0 Then
                        tempWAZcfdTotalRTTY = tempWAZcfdTotalRTTY & strWAZ & vbCrLf
                        numWAZcfdTotalRTTY = numWAZcfdTotalRTTY + 1
                    End If
                End If

                ' An empty WAS value skips this step. The RTTY DXCC and WAZ steps above are not
                ' affected.
                If strWAS <> "" And InStr(tempWASTotalRTTY, strWAS) = 0 Then
                    tempWASTotalRTTY = tempWASTotalRTTY & strWAS & vbCrLf
                    numWASTotalRTTY = numWASTotalRTTY + 1
                End If

                ' A WAS value joins the RTTY cfd list at most once, on its first RTTY contact with
                ' a nonzero posQSL or posLOTW.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAS <> "" And InStr(tempWAScfdTotalRTTY, strWAS) = 0 Then
                        tempWAScfdTotalRTTY = tempWAScfdTotalRTTY & strWAS & vbCrLf
                        numWAScfdTotalRTTY = numWAScfdTotalRTTY + 1
                    End If
                End If

                ' RTTY band split. Each contact raises exactly one band counter or numOthersRTTY.
                Select Case strBand
                    ' The 160m RTTY fields follow the same rules as the mode-wide RTTY fields.
                    Case "160m"
                        ' 160m RTTY contacts add 1 here. Contacts on "160m" and any other spelling
                        ' split between num160RTTY and numOthersRTTY.
                        num160RTTY = num160RTTY + 1
                        If InStr(tempDXCC160RTTY, strDXCC) = 0 Then
                            tempDXCC160RTTY = tempDXCC160RTTY & strDXCC & vbCrLf
                            numDXCC160RTTY = numDXCC160RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' DXCC X on 160m RTTY at (0, 0) and then at (0, 1) gives
                            ' numDXCCcfd160RTTY 1 after the second contact.
                            If InStr(tempDXCCcfd160RTTY, strDXCC) = 0 Then
                                tempDXCCcfd160RTTY = tempDXCCcfd160RTTY & strDXCC & vbCrLf
                                numDXCCcfd160RTTY = numDXCCcfd160RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ160RTTY, strWAZ) = 0 Then
                            tempWAZ160RTTY = tempWAZ160RTTY & strWAZ & vbCrLf
                            numWAZ160RTTY = numWAZ160RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd160RTTY, strWAZ) = 0 Then
                                tempWAZcfd160RTTY = tempWAZcfd160RTTY & strWAZ & vbCrLf
                                numWAZcfd160RTTY = numWAZcfd160RTTY + 1
                            End If
                        End If

                        ' WAS values A, A and B on 160m RTTY give numWAS160RTTY 2, and
                        ' tempWAS160RTTY holds A then B.
                        If strWAS <> "" And InStr(tempWAS160RTTY, strWAS) = 0 Then
                            tempWAS160RTTY = tempWAS160RTTY & strWAS & vbCrLf
                            numWAS160RTTY = numWAS160RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd160RTTY, strWAS) = 0 Then
                                tempWAScfd160RTTY = tempWAScfd160RTTY & strWAS & vbCrLf
                                numWAScfd160RTTY = numWAScfd160RTTY + 1
                            End If
                        End If
                    ' The 80m RTTY fields follow the same rules.
                    Case "80m"
                        ' Each 80m RTTY contact raises this counter once per call, before the
                        ' distinct-value checks.
                        num80RTTY = num80RTTY + 1
                        If InStr(tempDXCC80RTTY, strDXCC) = 0 Then
                            tempDXCC80RTTY = tempDXCC80RTTY & strDXCC & vbCrLf
                            numDXCC80RTTY = numDXCC80RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd80RTTY, strDXCC) = 0 Then
                                tempDXCCcfd80RTTY = tempDXCCcfd80RTTY & strDXCC & vbCrLf
                                numDXCCcfd80RTTY = numDXCCcfd80RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ80RTTY, strWAZ) = 0 Then
                            tempWAZ80RTTY = tempWAZ80RTTY & strWAZ & vbCrLf
                            numWAZ80RTTY = numWAZ80RTTY + 1
                        End If

                        ' The 80m RTTY cfd zone step needs a nonzero flag and a non-empty zone. A
                        ' contact at (1, 0) with no zone leaves the list unchanged.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd80RTTY, strWAZ) = 0 Then
                                tempWAZcfd80RTTY = tempWAZcfd80RTTY & strWAZ & vbCrLf
                                numWAZcfd80RTTY = numWAZcfd80RTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80RTTY, strWAS) = 0 Then
                            tempWAS80RTTY = tempWAS80RTTY & strWAS & vbCrLf
                            numWAS80RTTY = numWAS80RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80RTTY, strWAS) = 0 Then
                                tempWAScfd80RTTY = tempWAScfd80RTTY & strWAS & vbCrLf
                                numWAScfd80RTTY = numWAScfd80RTTY + 1
                            End If
                        End If

                    ' The 40m RTTY fields follow the same rules.
                    Case "40m"
                        ' For two 40m RTTY contacts and one on 80m, num40RTTY is 2 and num80RTTY
                        ' is 1.
                        num40RTTY = num40RTTY + 1
                        If InStr(tempDXCC40RTTY, strDXCC) = 0 Then
                            tempDXCC40RTTY = tempDXCC40RTTY & strDXCC & vbCrLf
                            numDXCC40RTTY = numDXCC40RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd40RTTY, strDXCC) = 0 Then
                                tempDXCCcfd40RTTY = tempDXCCcfd40RTTY & strDXCC & vbCrLf
                                numDXCCcfd40RTTY = numDXCCcfd40RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ40RTTY, strWAZ) = 0 Then
                            tempWAZ40RTTY = tempWAZ40RTTY & strWAZ & vbCrLf
                            numWAZ40RTTY = numWAZ40RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40RTTY, strWAZ) = 0 Then
                                tempWAZcfd40RTTY = tempWAZcfd40RTTY & strWAZ & vbCrLf
                                numWAZcfd40RTTY = numWAZcfd40RTTY + 1
                            End If
                        End If

                        ' The 40m RTTY WAS list is kept apart from the RTTY mode-wide list. A
                        ' value first worked on 20m RTTY is new here on its first 40m RTTY
                        ' contact.
                        If strWAS <> "" And InStr(tempWAS40RTTY, strWAS) = 0 Then
                            tempWAS40RTTY = tempWAS40RTTY & strWAS & vbCrLf
                            numWAS40RTTY = numWAS40RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40RTTY, strWAS) = 0 Then
                                tempWAScfd40RTTY = tempWAScfd40RTTY & strWAS & vbCrLf
                                numWAScfd40RTTY = numWAScfd40RTTY + 1
                            End If
                        End If
                    ' The 30m RTTY fields follow the same rules.
                    Case "30m"
                        ' 30m RTTY contacts land here only. numTotalRTTY has already counted them
                        ' above.
                        num30RTTY = num30RTTY + 1
                        If InStr(tempDXCC30RTTY, strDXCC) = 0 Then
                            tempDXCC30RTTY = tempDXCC30RTTY & strDXCC & vbCrLf
                            numDXCC30RTTY = numDXCC30RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd30RTTY, strDXCC) = 0 Then
                                tempDXCCcfd30RTTY = tempDXCCcfd30RTTY & strDXCC & vbCrLf
                                numDXCCcfd30RTTY = numDXCCcfd30RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ30RTTY, strWAZ) = 0 Then
                            tempWAZ30RTTY = tempWAZ30RTTY & strWAZ & vbCrLf
                            numWAZ30RTTY = numWAZ30RTTY + 1
                        End If

                        ' For zone 14 on 30m RTTY at (0, 0), (0, 0) and (2, 0), this inner test
                        ' runs only on the third contact and appends 14 there.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd30RTTY, strWAZ) = 0 Then
                                tempWAZcfd30RTTY = tempWAZcfd30RTTY & strWAZ & vbCrLf
                                numWAZcfd30RTTY = numWAZcfd30RTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS30RTTY, strWAS) = 0 Then
                            tempWAS30RTTY = tempWAS30RTTY & strWAS & vbCrLf
                            numWAS30RTTY = numWAS30RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd30RTTY, strWAS) = 0 Then
                                tempWAScfd30RTTY = tempWAScfd30RTTY & strWAS & vbCrLf
                                numWAScfd30RTTY = numWAScfd30RTTY + 1
                            End If
                        End If

                    ' The 20m RTTY fields follow the same rules.
                    Case "20m"
                        ' Each 20m RTTY contact raises num20RTTY by one, even if every value it
                        ' carries was seen before on 20m RTTY.
                        num20RTTY = num20RTTY + 1
                        If InStr(tempDXCC20RTTY, strDXCC) = 0 Then
                            tempDXCC20RTTY = tempDXCC20RTTY & strDXCC & vbCrLf
                            numDXCC20RTTY = numDXCC20RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd20RTTY, strDXCC) = 0 Then
                                tempDXCCcfd20RTTY = tempDXCCcfd20RTTY & strDXCC & vbCrLf
                                numDXCCcfd20RTTY = numDXCCcfd20RTTY + 1
                            End If
                        End If

                        ' Zones 14 and 25 on 20m RTTY give numWAZ20RTTY 2. A third contact in zone
                        ' 14 adds nothing.
                        If strWAZ <> "" And InStr(tempWAZ20RTTY, strWAZ) = 0 Then
                            tempWAZ20RTTY = tempWAZ20RTTY & strWAZ & vbCrLf
                            numWAZ20RTTY = numWAZ20RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20RTTY, strWAZ) = 0 Then
                                tempWAZcfd20RTTY = tempWAZcfd20RTTY & strWAZ & vbCrLf
                                numWAZcfd20RTTY = numWAZcfd20RTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS20RTTY, strWAS) = 0 Then
                            tempWAS20RTTY = tempWAS20RTTY & strWAS & vbCrLf
                            numWAS20RTTY = numWAS20RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20RTTY, strWAS) = 0 Then
                                tempWAScfd20RTTY = tempWAScfd20RTTY & strWAS & vbCrLf
                                numWAScfd20RTTY = numWAScfd20RTTY + 1
                            End If
                        End If

                    ' The 17m RTTY fields follow the same rules.
                    Case "17m"
                        ' 17m RTTY contacts are counted here, with the 17m RTTY lists below.
                        num17RTTY = num17RTTY + 1
                        If InStr(tempDXCC17RTTY, strDXCC) = 0 Then
                            tempDXCC17RTTY = tempDXCC17RTTY & strDXCC & vbCrLf
                            numDXCC17RTTY = numDXCC17RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17RTTY, strDXCC) = 0 Then
                                tempDXCCcfd17RTTY = tempDXCCcfd17RTTY & strDXCC & vbCrLf
                                numDXCCcfd17RTTY = numDXCCcfd17RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ17RTTY, strWAZ) = 0 Then
                            tempWAZ17RTTY = tempWAZ17RTTY & strWAZ & vbCrLf
                            numWAZ17RTTY = numWAZ17RTTY + 1
                        End If

                        ' The cfd zone list for 17m RTTY is separate from 17m CW's. A zone
                        ' confirmed in CW is still new here.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd17RTTY, strWAZ) = 0 Then
                                tempWAZcfd17RTTY = tempWAZcfd17RTTY & strWAZ & vbCrLf
                                numWAZcfd17RTTY = numWAZcfd17RTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS17RTTY, strWAS) = 0 Then
                            tempWAS17RTTY = tempWAS17RTTY & strWAS & vbCrLf
                            numWAS17RTTY = numWAS17RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17RTTY, strWAS) = 0 Then
                                tempWAScfd17RTTY = tempWAScfd17RTTY & strWAS & vbCrLf
                                numWAScfd17RTTY = numWAScfd17RTTY + 1
                            End If
                        End If

                    ' The 15m RTTY fields follow the same rules.
                    Case "15m"
                        ' For three 15m RTTY contacts, num15RTTY reaches 3 over three calls.
                        num15RTTY = num15RTTY + 1
                        If InStr(tempDXCC15RTTY, strDXCC) = 0 Then
                            tempDXCC15RTTY = tempDXCC15RTTY & strDXCC & vbCrLf
                            numDXCC15RTTY = numDXCC15RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15RTTY, strDXCC) = 0 Then
                                tempDXCCcfd15RTTY = tempDXCCcfd15RTTY & strDXCC & vbCrLf
                                numDXCCcfd15RTTY = numDXCCcfd15RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ15RTTY, strWAZ) = 0 Then
                            tempWAZ15RTTY = tempWAZ15RTTY & strWAZ & vbCrLf
                            numWAZ15RTTY = numWAZ15RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15RTTY, strWAZ) = 0 Then
                                tempWAZcfd15RTTY = tempWAZcfd15RTTY & strWAZ & vbCrLf
                                numWAZcfd15RTTY = numWAZcfd15RTTY + 1
                            End If
                        End If

                        ' WAS values A, "" and B on 15m RTTY give numWAS15RTTY 2. The empty value
                        ' does not enter the list.
                        If strWAS <> "" And InStr(tempWAS15RTTY, strWAS) = 0 Then
                            tempWAS15RTTY = tempWAS15RTTY & strWAS & vbCrLf
                            numWAS15RTTY = numWAS15RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15RTTY, strWAS) = 0 Then
                                tempWAScfd15RTTY = tempWAScfd15RTTY & strWAS & vbCrLf
                                numWAScfd15RTTY = numWAScfd15RTTY + 1
                            End If
                        End If

                    ' The 12m RTTY fields follow the same rules.
                    Case "12m"
                        ' 12m RTTY contacts reach this case only with strBand exactly "12m".
                        num12RTTY = num12RTTY + 1
                        If InStr(tempDXCC12RTTY, strDXCC) = 0 Then
                            tempDXCC12RTTY = tempDXCC12RTTY & strDXCC & vbCrLf
                            numDXCC12RTTY = numDXCC12RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12RTTY, strDXCC) = 0 Then
                                tempDXCCcfd12RTTY = tempDXCCcfd12RTTY & strDXCC & vbCrLf
                                numDXCCcfd12RTTY = numDXCCcfd12RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ12RTTY, strWAZ) = 0 Then
                            tempWAZ12RTTY = tempWAZ12RTTY & strWAZ & vbCrLf
                            numWAZ12RTTY = numWAZ12RTTY + 1
                        End If

                        ' For 12m RTTY zone 25 at (1, 0), both the worked and cfd zone lists gain
                        ' 25 in the same call if it is new to each.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12RTTY, strWAZ) = 0 Then
                                tempWAZcfd12RTTY = tempWAZcfd12RTTY & strWAZ & vbCrLf
                                numWAZcfd12RTTY = numWAZcfd12RTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS12RTTY, strWAS) = 0 Then
                            tempWAS12RTTY = tempWAS12RTTY & strWAS & vbCrLf
                            numWAS12RTTY = numWAS12RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12RTTY, strWAS) = 0 Then
                                tempWAScfd12RTTY = tempWAScfd12RTTY & strWAS & vbCrLf
                                numWAScfd12RTTY = numWAScfd12RTTY + 1
                            End If
                        End If

                    ' The 10m RTTY fields follow the same rules.
                    Case "10m"
                        ' Each 10m RTTY contact adds 1 here, whichever of the lists below change.
                        num10RTTY = num10RTTY + 1
                        If InStr(tempDXCC10RTTY, strDXCC) = 0 Then
                            tempDXCC10RTTY = tempDXCC10RTTY & strDXCC & vbCrLf
                            numDXCC10RTTY = numDXCC10RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10RTTY, strDXCC) = 0 Then
                                tempDXCCcfd10RTTY = tempDXCCcfd10RTTY & strDXCC & vbCrLf
                                numDXCCcfd10RTTY = numDXCCcfd10RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ10RTTY, strWAZ) = 0 Then
                            tempWAZ10RTTY = tempWAZ10RTTY & strWAZ & vbCrLf
                            numWAZ10RTTY = numWAZ10RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10RTTY, strWAZ) = 0 Then
                                tempWAZcfd10RTTY = tempWAZcfd10RTTY & strWAZ & vbCrLf
                                numWAZcfd10RTTY = numWAZcfd10RTTY + 1
                            End If
                        End If

                        ' For 10m RTTY WAS values A and A, the second contact finds A and leaves
                        ' numWAS10RTTY at 1.
                        If strWAS <> "" And InStr(tempWAS10RTTY, strWAS) = 0 Then
                            tempWAS10RTTY = tempWAS10RTTY & strWAS & vbCrLf
                            numWAS10RTTY = numWAS10RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10RTTY, strWAS) = 0 Then
                                tempWAScfd10RTTY = tempWAScfd10RTTY & strWAS & vbCrLf
                                numWAScfd10RTTY = numWAScfd10RTTY + 1
                            End If
                        End If

                    ' The 6m RTTY fields follow the same rules.
                    Case "6m"
                        ' "6m" is the last named band. RTTY contacts with any other band text are
                        ' pooled in numOthersRTTY below.
                        num6RTTY = num6RTTY + 1
                        If InStr(tempDXCC6RTTY, strDXCC) = 0 Then
                            tempDXCC6RTTY = tempDXCC6RTTY & strDXCC & vbCrLf
                            numDXCC6RTTY = numDXCC6RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6RTTY, strDXCC) = 0 Then
                                tempDXCCcfd6RTTY = tempDXCCcfd6RTTY & strDXCC & vbCrLf
                                numDXCCcfd6RTTY = numDXCCcfd6RTTY + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ6RTTY, strWAZ) = 0 Then
                            tempWAZ6RTTY = tempWAZ6RTTY & strWAZ & vbCrLf
                            numWAZ6RTTY = numWAZ6RTTY + 1
                        End If

                        ' Zone 14 on 6m RTTY at (0, 0) stays out of tempWAZcfd6RTTY until a 6m
                        ' RTTY contact in that zone has a nonzero flag.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6RTTY, strWAZ) = 0 Then
                                tempWAZcfd6RTTY = tempWAZcfd6RTTY & strWAZ & vbCrLf
                                numWAZcfd6RTTY = numWAZcfd6RTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6RTTY, strWAS) = 0 Then
                            tempWAS6RTTY = tempWAS6RTTY & strWAS & vbCrLf
                            numWAS6RTTY = numWAS6RTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6RTTY, strWAS) = 0 Then
                                tempWAScfd6RTTY = tempWAScfd6RTTY & strWAS & vbCrLf
                                numWAScfd6RTTY = numWAScfd6RTTY + 1
                            End If
                        End If

                    ' RTTY contacts on any unlisted band are pooled here.
                    Case Else
                        ' numOthersRTTY counts RTTY contacts on every unnamed band together. One
                        ' each on "2m" and "70cm" gives 2.
                        numOthersRTTY = numOthersRTTY + 1
                        If InStr(tempDXCCOthersRTTY, strDXCC) = 0 Then
                            tempDXCCOthersRTTY = tempDXCCOthersRTTY & strDXCC & vbCrLf
                            numDXCCOthersRTTY = numDXCCOthersRTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfdOthersRTTY, strDXCC) = 0 Then
                                tempDXCCcfdOthersRTTY = tempDXCCcfdOthersRTTY & strDXCC & vbCrLf
                                numDXCCcfdOthersRTTY = numDXCCcfdOthersRTTY + 1
                            End If
                        End If

                        ' Zones from all unnamed RTTY bands share this list, so a zone seen on two
                        ' unnamed bands is counted once.
                        If strWAZ <> "" And InStr(tempWAZOthersRTTY, strWAZ) = 0 Then
                            tempWAZOthersRTTY = tempWAZOthersRTTY & strWAZ & vbCrLf
                            numWAZOthersRTTY = numWAZOthersRTTY + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfdOthersRTTY, strWAZ) = 0 Then
                                tempWAZcfdOthersRTTY = tempWAZcfdOthersRTTY & strWAZ & vbCrLf
                                numWAZcfdOthersRTTY = numWAZcfdOthersRTTY + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWASOthersRTTY, strWAS) = 0 Then
                            tempWASOthersRTTY = tempWASOthersRTTY & strWAS & vbCrLf
                            numWASOthersRTTY = numWASOthersRTTY + 1
                        End If

                        ' This is the last RTTY step. WAS values confirmed on different unnamed
                        ' RTTY bands are pooled in tempWAScfdOthersRTTY.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfdOthersRTTY, strWAS) = 0 Then
                                tempWAScfdOthersRTTY = tempWAScfdOthersRTTY & strWAS & vbCrLf
                                numWAScfdOthersRTTY = numWAScfdOthersRTTY + 1
                            End If
                        End If

                End Select
            ' SSB has the same mode-wide steps as CW, with fields suffixed SSB.
            Case "SSB"
                ' Counts every SSB contact before the band is examined.
                numTotalSSB = numTotalSSB + 1

                ' The SSB DXCC list is separate from every other mode's. A value worked in CW is
                ' still new here on its first SSB contact.
                If InStr(tempDXCCTotalSSB, strDXCC) = 0 Then
                    tempDXCCTotalSSB = tempDXCCTotalSSB & strDXCC & vbCrLf
                    numDXCCTotalSSB = numDXCCTotalSSB + 1
                End If

                ' The cfd SSB DXCC list follows the same nonzero test on posQSL and posLOTW.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    ' For SSB DXCC X at (0, 0) and then (1, 0), numDXCCTotalSSB is 1 after both
                    ' contacts, and numDXCCcfdTotalSSB becomes 1 on the second.
                    If InStr(tempDXCCcfdTotalSSB, strDXCC) = 0 Then
                        tempDXCCcfdTotalSSB = tempDXCCcfdTotalSSB & strDXCC & vbCrLf
                        numDXCCcfdTotalSSB = numDXCCcfdTotalSSB + 1
                    End If
                End If

                ' SSB zones 14, "" and 25 give numWAZTotalSSB 2, while numTotalSSB reaches 3.
                If strWAZ <> "" And InStr(tempWAZTotalSSB, strWAZ) = 0 Then
                    tempWAZTotalSSB = tempWAZTotalSSB & strWAZ & vbCrLf
                    numWAZTotalSSB = numWAZTotalSSB + 1
                End If

                ' Both guards are needed for the SSB cfd zone list. A nonzero contact with no zone
                ' adds nothing here.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAZ <> "" And InStr(tempWAZcfdTotalSSB, strWAZ) = 0 Then
                        tempWAZcfdTotalSSB = tempWAZcfdTotalSSB & strWAZ & vbCrLf
                        numWAZcfdTotalSSB = numWAZcfdTotalSSB + 1
                    End If
                End If

                ' As elsewhere, an empty strWAS adds nothing to the SSB WAS tallies.
                If strWAS <> "" And InStr(tempWASTotalSSB, strWAS) = 0 Then
                    ' WAS values A, A and B in SSB give numWASTotalSSB 2, and the list holds A
                    ' then B.
                    tempWASTotalSSB = tempWASTotalSSB & strWAS & vbCrLf
                    numWASTotalSSB = numWASTotalSSB + 1
                End If

                ' A WAS value joins tempWAScfdTotalSSB on its first SSB contact with a nonzero
                ' posQSL or posLOTW, and not again.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAS <> "" And InStr(tempWAScfdTotalSSB, strWAS) = 0 Then
                        tempWAScfdTotalSSB = tempWAScfdTotalSSB & strWAS & vbCrLf
                        numWAScfdTotalSSB = numWAScfdTotalSSB + 1
                    End If
                End If

                ' The SSB band Select uses the same literals as the other modes, so band text
                ' matching for SSB follows the same exact-text rule.
                Select Case strBand
                    ' The 160m SSB fields follow the same rules as the mode-wide SSB fields.
                    Case "160m"
                        ' 160m SSB contacts add 1 here. Two such contacts and one on 80m give
                        ' num160SSB 2 and num80SSB 1.
                        num160SSB = num160SSB + 1
                        If InStr(tempDXCC160SSB, strDXCC) = 0 Then
                            tempDXCC160SSB = tempDXCC160SSB & strDXCC & vbCrLf
                            numDXCC160SSB = numDXCC160SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' DXCC X on 160m SSB at (0, 0) and then at (0, 2) gives
                            ' numDXCCcfd160SSB 1, on the second contact.
                            If InStr(tempDXCCcfd160SSB, strDXCC) = 0 Then
                                tempDXCCcfd160SSB = tempDXCCcfd160SSB & strDXCC & vbCrLf
                                numDXCCcfd160SSB = numDXCCcfd160SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ160SSB, strWAZ) = 0 Then
                            tempWAZ160SSB = tempWAZ160SSB & strWAZ & vbCrLf
                            numWAZ160SSB = numWAZ160SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd160SSB, strWAZ) = 0 Then
                                tempWAZcfd160SSB = tempWAZcfd160SSB & strWAZ & vbCrLf
                                numWAZcfd160SSB = numWAZcfd160SSB + 1
                            End If
                        End If

                        ' For 160m SSB WAS values A and B, numWAS160SSB reaches 2. An empty value
                        ' on a third contact changes nothing.
                        If strWAS <> "" And InStr(tempWAS160SSB, strWAS) = 0 Then
                            tempWAS160SSB = tempWAS160SSB & strWAS & vbCrLf
                            numWAS160SSB = numWAS160SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd160SSB, strWAS) = 0 Then
                                tempWAScfd160SSB = tempWAScfd160SSB & strWAS & vbCrLf
                                numWAScfd160SSB = numWAScfd160SSB + 1
                            End If
                        End If
                    ' The 80m SSB fields follow the same rules.
                    Case "80m"
                        ' Each 80m SSB contact raises num80SSB by one, before the distinct-value
                        ' checks.
                        num80SSB = num80SSB + 1
                        If InStr(tempDXCC80SSB, strDXCC) = 0 Then
                            tempDXCC80SSB = tempDXCC80SSB & strDXCC & vbCrLf
                            numDXCC80SSB = numDXCC80SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd80SSB, strDXCC) = 0 Then
                                tempDXCCcfd80SSB = tempDXCCcfd80SSB & strDXCC & vbCrLf
                                numDXCCcfd80SSB = numDXCCcfd80SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ80SSB, strWAZ) = 0 Then
                            tempWAZ80SSB = tempWAZ80SSB & strWAZ & vbCrLf
                            numWAZ80SSB = numWAZ80SSB + 1
                        End If

                        ' For 80m SSB zone 14 at (0, 0) and then (1, 0), tempWAZcfd80SSB gains 14
                        ' on the second contact.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd80SSB, strWAZ) = 0 Then
                                tempWAZcfd80SSB = tempWAZcfd80SSB & strWAZ & vbCrLf
                                numWAZcfd80SSB = numWAZcfd80SSB + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80SSB, strWAS) = 0 Then
                            tempWAS80SSB = tempWAS80SSB & strWAS & vbCrLf
                            numWAS80SSB = numWAS80SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80SSB, strWAS) = 0 Then
                                tempWAScfd80SSB = tempWAScfd80SSB & strWAS & vbCrLf
                                numWAScfd80SSB = numWAScfd80SSB + 1
                            End If
                        End If
                    ' The 40m SSB fields follow the same rules.
                    Case "40m"
                        ' 40m SSB contacts are counted here once per call, whatever their DXCC,
                        ' zone and WAS values.
                        num40SSB = num40SSB + 1
                        If InStr(tempDXCC40SSB, strDXCC) = 0 Then
                            tempDXCC40SSB = tempDXCC40SSB & strDXCC & vbCrLf
                            numDXCC40SSB = numDXCC40SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd40SSB, strDXCC) = 0 Then
                                tempDXCCcfd40SSB = tempDXCCcfd40SSB & strDXCC & vbCrLf
                                numDXCCcfd40SSB = numDXCCcfd40SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ40SSB, strWAZ) = 0 Then
                            tempWAZ40SSB = tempWAZ40SSB & strWAZ & vbCrLf
                            numWAZ40SSB = numWAZ40SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40SSB, strWAZ) = 0 Then
                                tempWAZcfd40SSB = tempWAZcfd40SSB & strWAZ & vbCrLf
                                numWAZcfd40SSB = numWAZcfd40SSB + 1
                            End If
                        End If

                        ' The 40m SSB WAS list is separate from the SSB mode-wide list. A value
                        ' first worked on 20m SSB is still new here.
                        If strWAS <> "" And InStr(tempWAS40SSB, strWAS) = 0 Then
                            tempWAS40SSB = tempWAS40SSB & strWAS & vbCrLf
                            numWAS40SSB = numWAS40SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40SSB, strWAS) = 0 Then
                                tempWAScfd40SSB = tempWAScfd40SSB & strWAS & vbCrLf
                                numWAScfd40SSB = numWAScfd40SSB + 1
                            End If
                        End If
                    Case "30m"
                    ' The 20m SSB fields follow the same rules.
                    Case "20m"
                        ' For three 20m SSB contacts, num20SSB reaches 3 over three calls.
                        num20SSB = num20SSB + 1
                        If InStr(tempDXCC20SSB, strDXCC) = 0 Then
                            tempDXCC20SSB = tempDXCC20SSB & strDXCC & vbCrLf
                            numDXCC20SSB = numDXCC20SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd20SSB, strDXCC) = 0 Then
                                tempDXCCcfd20SSB = tempDXCCcfd20SSB & strDXCC & vbCrLf
                                numDXCCcfd20SSB = numDXCCcfd20SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ20SSB, strWAZ) = 0 Then
                            tempWAZ20SSB = tempWAZ20SSB & strWAZ & vbCrLf
                            numWAZ20SSB = numWAZ20SSB + 1
                        End If

                        ' The 20m SSB cfd zone list needs a nonzero flag and a non-empty zone.
                        ' Either one missing leaves it unchanged.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20SSB, strWAZ) = 0 Then
                                tempWAZcfd20SSB = tempWAZcfd20SSB & strWAZ & vbCrLf
                                numWAZcfd20SSB = numWAZcfd20SSB + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS20SSB, strWAS) = 0 Then
                            tempWAS20SSB = tempWAS20SSB & strWAS & vbCrLf
                            numWAS20SSB = numWAS20SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20SSB, strWAS) = 0 Then
                                tempWAScfd20SSB = tempWAScfd20SSB & strWAS & vbCrLf
                                numWAScfd20SSB = numWAScfd20SSB + 1
                            End If
                        End If
                    ' The 17m SSB fields follow the same rules.
                    Case "17m"
                        ' 17m SSB contacts add 1 here. The 17m SSB lists below see only those
                        ' contacts.
                        num17SSB = num17SSB + 1
                        If InStr(tempDXCC17SSB, strDXCC) = 0 Then
                            tempDXCC17SSB = tempDXCC17SSB & strDXCC & vbCrLf
                            numDXCC17SSB = numDXCC17SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17SSB, strDXCC) = 0 Then
                                tempDXCCcfd17SSB = tempDXCCcfd17SSB & strDXCC & vbCrLf
                                numDXCCcfd17SSB = numDXCCcfd17SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ17SSB, strWAZ) = 0 Then
                            tempWAZ17SSB = tempWAZ17SSB & strWAZ & vbCrLf
                            numWAZ17SSB = numWAZ17SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd17SSB, strWAZ) = 0 Then
                                tempWAZcfd17SSB = tempWAZcfd17SSB & strWAZ & vbCrLf
                                numWAZcfd17SSB = numWAZcfd17SSB + 1
                            End If
                        End If

                        ' WAS values A, "" and A on 17m SSB give numWAS17SSB 1. The empty value
                        ' does not reach the list.
                        If strWAS <> "" And InStr(tempWAS17SSB, strWAS) = 0 Then
                            tempWAS17SSB = tempWAS17SSB & strWAS & vbCrLf
                            numWAS17SSB = numWAS17SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17SSB, strWAS) = 0 Then
                                tempWAScfd17SSB = tempWAScfd17SSB & strWAS & vbCrLf
                                numWAScfd17SSB = numWAScfd17SSB + 1
                            End If
                        End If

                    ' The 15m SSB fields follow the same rules.
                    Case "15m"
                        ' Each 15m SSB contact raises num15SSB once, even when all of its values
                        ' were seen before on 15m SSB.
                        num15SSB = num15SSB + 1
                        If InStr(tempDXCC15SSB, strDXCC) = 0 Then
                            tempDXCC15SSB = tempDXCC15SSB & strDXCC & vbCrLf
                            numDXCC15SSB = numDXCC15SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15SSB, strDXCC) = 0 Then
                                tempDXCCcfd15SSB = tempDXCCcfd15SSB & strDXCC & vbCrLf
                                numDXCCcfd15SSB = numDXCCcfd15SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ15SSB, strWAZ) = 0 Then
                            tempWAZ15SSB = tempWAZ15SSB & strWAZ & vbCrLf
                            numWAZ15SSB = numWAZ15SSB + 1
                        End If

                        ' Zone 25 on 15m SSB at (0, 0) stays out of tempWAZcfd15SSB until a 15m
                        ' SSB contact in that zone has a nonzero flag.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15SSB, strWAZ) = 0 Then
                                tempWAZcfd15SSB = tempWAZcfd15SSB & strWAZ & vbCrLf
                                numWAZcfd15SSB = numWAZcfd15SSB + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS15SSB, strWAS) = 0 Then
                            tempWAS15SSB = tempWAS15SSB & strWAS & vbCrLf
                            numWAS15SSB = numWAS15SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15SSB, strWAS) = 0 Then
                                tempWAScfd15SSB = tempWAScfd15SSB & strWAS & vbCrLf
                                numWAScfd15SSB = numWAScfd15SSB + 1
                            End If
                        End If
                    ' The 12m SSB fields follow the same rules.
                    Case "12m"
                        ' 12m SSB contacts reach this case only with strBand exactly "12m".
                        num12SSB = num12SSB + 1
                        If InStr(tempDXCC12SSB, strDXCC) = 0 Then
                            tempDXCC12SSB = tempDXCC12SSB & strDXCC & vbCrLf
                            numDXCC12SSB = numDXCC12SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12SSB, strDXCC) = 0 Then
                                tempDXCCcfd12SSB = tempDXCCcfd12SSB & strDXCC & vbCrLf
                                numDXCCcfd12SSB = numDXCCcfd12SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ12SSB, strWAZ) = 0 Then
                            tempWAZ12SSB = tempWAZ12SSB & strWAZ & vbCrLf
                            numWAZ12SSB = numWAZ12SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12SSB, strWAZ) = 0 Then
                                tempWAZcfd12SSB = tempWAZcfd12SSB & strWAZ & vbCrLf
                                numWAZcfd12SSB = numWAZcfd12SSB + 1
                            End If
                        End If

                        ' For 12m SSB WAS values A and B, numWAS12SSB reaches 2, in first-seen
                        ' order.
                        If strWAS <> "" And InStr(tempWAS12SSB, strWAS) = 0 Then
                            tempWAS12SSB = tempWAS12SSB & strWAS & vbCrLf
                            numWAS12SSB = numWAS12SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12SSB, strWAS) = 0 Then
                                tempWAScfd12SSB = tempWAScfd12SSB & strWAS & vbCrLf
                                numWAScfd12SSB = numWAScfd12SSB + 1
                            End If
                        End If

                    ' The 10m SSB fields follow the same rules.
                    Case "10m"
                        ' For two 10m SSB contacts, num10SSB reaches 2 over two calls.
                        num10SSB = num10SSB + 1
                        If InStr(tempDXCC10SSB, strDXCC) = 0 Then
                            tempDXCC10SSB = tempDXCC10SSB & strDXCC & vbCrLf
                            numDXCC10SSB = numDXCC10SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10SSB, strDXCC) = 0 Then
                                tempDXCCcfd10SSB = tempDXCCcfd10SSB & strDXCC & vbCrLf
                                numDXCCcfd10SSB = numDXCCcfd10SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ10SSB, strWAZ) = 0 Then
                            tempWAZ10SSB = tempWAZ10SSB & strWAZ & vbCrLf
                            numWAZ10SSB = numWAZ10SSB + 1
                        End If

                        ' For 10m SSB zone 14 at (1, 0), the cfd zone list gains 14 in the same
                        ' call as the worked list, if it is new to each.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10SSB, strWAZ) = 0 Then
                                tempWAZcfd10SSB = tempWAZcfd10SSB & strWAZ & vbCrLf
                                numWAZcfd10SSB = numWAZcfd10SSB + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS10SSB, strWAS) = 0 Then
                            tempWAS10SSB = tempWAS10SSB & strWAS & vbCrLf
                            numWAS10SSB = numWAS10SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10SSB, strWAS) = 0 Then
                                tempWAScfd10SSB = tempWAScfd10SSB & strWAS & vbCrLf
                                numWAScfd10SSB = numWAScfd10SSB + 1
                            End If
                        End If

                    ' The 6m SSB fields follow the same rules.
                    Case "6m"
                        ' "6m" is the last named band for SSB. Other band texts go to numOthersSSB
                        ' below.
                        num6SSB = num6SSB + 1
                        If InStr(tempDXCC6SSB, strDXCC) = 0 Then
                            tempDXCC6SSB = tempDXCC6SSB & strDXCC & vbCrLf
                            numDXCC6SSB = numDXCC6SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6SSB, strDXCC) = 0 Then
                                tempDXCCcfd6SSB = tempDXCCcfd6SSB & strDXCC & vbCrLf
                                numDXCCcfd6SSB = numDXCCcfd6SSB + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ6SSB, strWAZ) = 0 Then
                            tempWAZ6SSB = tempWAZ6SSB & strWAZ & vbCrLf
                            numWAZ6SSB = numWAZ6SSB + 1
                        End If

                        ' Zones confirmed on 6m SSB collect here, apart from those confirmed on 6m
                        ' in other modes.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6SSB, strWAZ) = 0 Then
                                tempWAZcfd6SSB = tempWAZcfd6SSB & strWAZ & vbCrLf
                                numWAZcfd6SSB = numWAZcfd6SSB + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6SSB, strWAS) = 0 Then
                            tempWAS6SSB = tempWAS6SSB & strWAS & vbCrLf
                            numWAS6SSB = numWAS6SSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6SSB, strWAS) = 0 Then
                                tempWAScfd6SSB = tempWAScfd6SSB & strWAS & vbCrLf
                                numWAScfd6SSB = numWAScfd6SSB + 1
                            End If
                        End If

                    ' SSB contacts on a band not named in any case above are pooled here.
                    Case Else
                        ' numOthersSSB counts SSB contacts on every band that matched no case
                        ' above. One each on "2m" and "70cm" gives 2.
                        numOthersSSB = numOthersSSB + 1
                        If InStr(tempDXCCOthersSSB, strDXCC) = 0 Then
                            tempDXCCOthersSSB = tempDXCCOthersSSB & strDXCC & vbCrLf
                            numDXCCOthersSSB = numDXCCOthersSSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfdOthersSSB, strDXCC) = 0 Then
                                tempDXCCcfdOthersSSB = tempDXCCcfdOthersSSB & strDXCC & vbCrLf
                                numDXCCcfdOthersSSB = numDXCCcfdOthersSSB + 1
                            End If
                        End If

                        ' Zones from all such SSB bands share this list, so a zone on two of them
                        ' counts once.
                        If strWAZ <> "" And InStr(tempWAZOthersSSB, strWAZ) = 0 Then
                            tempWAZOthersSSB = tempWAZOthersSSB & strWAZ & vbCrLf
                            numWAZOthersSSB = numWAZOthersSSB + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfdOthersSSB, strWAZ) = 0 Then
                                tempWAZcfdOthersSSB = tempWAZcfdOthersSSB & strWAZ & vbCrLf
                                numWAZcfdOthersSSB = numWAZcfdOthersSSB + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWASOthersSSB, strWAS) = 0 Then
                            tempWASOthersSSB = tempWASOthersSSB & strWAS & vbCrLf
                            numWASOthersSSB = numWASOthersSSB + 1
                        End If

                        ' This is the last SSB step. WAS values confirmed on different pooled SSB
                        ' bands share tempWAScfdOthersSSB.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfdOthersSSB, strWAS) = 0 Then
                                tempWAScfdOthersSSB = tempWAScfdOthersSSB & strWAS & vbCrLf
                                numWAScfdOthersSSB = numWAScfdOthersSSB + 1
                            End If
                        End If

                End Select

            ' Any mode other than the six named above is tallied here, in an Others family of
            ' fields shaped the same as the named modes.
            Case Else
                ' Counts every contact whose mode is not one of the six named modes, whatever its
                ' submode.
                numTotalOthers = numTotalOthers + 1

                ' tempOthers is one shared list for both mode and submode names, each followed by
                ' a space. The mode is tested and appended before the submode, and both tests
                ' search the same text, so a name already present as either kind is not added
                ' again.
                If InStr(tempOthers, strMode) = 0 Then
                    ' A contact with mode A and submode B, followed by one with mode A and submode
                    ' C, leaves tempOthers as "A B C ".
                    tempOthers = tempOthers & strMode & " "
                End If

                ' The submode is tested against the list after the mode has been appended, so it
                ' is compared against mode names from this same call as well.
                If InStr(tempOthers, strSubmode) = 0 Then
                    ' The submode goes into the same space-separated text as mode names. Nothing
                    ' in tempOthers marks which entries were modes and which were submodes.
                    tempOthers = tempOthers & strSubmode & " "
                End If

                ' DXCC, WAZ and WAS for all unnamed modes share one family of lists. A DXCC value
                ' worked in two different unnamed modes counts once in numDXCCTotalOthers.
                If InStr(tempDXCCTotalOthers, strDXCC) = 0 Then
                    ' DXCC values from every unnamed mode collect here. X worked in modes A and B
                    ' is appended once, and numDXCCTotalOthers rises once.
                    tempDXCCTotalOthers = tempDXCCTotalOthers & strDXCC & vbCrLf
                    numDXCCTotalOthers = numDXCCTotalOthers + 1
                End If

                ' For DXCC X in mode A at (0, 0) and then in mode B at (1, 0),
                ' tempDXCCcfdTotalOthers gains X on the second contact.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If InStr(tempDXCCcfdTotalOthers, strDXCC) = 0 Then
                        tempDXCCcfdTotalOthers = tempDXCCcfdTotalOthers & strDXCC & vbCrLf
                        numDXCCcfdTotalOthers = numDXCCcfdTotalOthers + 1
                    End If
                End If

                ' Zones 14 in mode A and 14 in mode B give numWAZTotalOthers 1, since all unnamed
                ' modes share this list.
                If strWAZ <> "" And InStr(tempWAZTotalOthers, strWAZ) = 0 Then
                    tempWAZTotalOthers = tempWAZTotalOthers & strWAZ & vbCrLf
                    numWAZTotalOthers = numWAZTotalOthers + 1
                End If


                ' A nonzero contact in an unnamed mode with no zone passes the outer test and adds
                ' nothing here.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAZ <> "" And InStr(tempWAZcfdTotalOthers, strWAZ) = 0 Then
                        tempWAZcfdTotalOthers = tempWAZcfdTotalOthers & strWAZ & vbCrLf
                        numWAZcfdTotalOthers = numWAZcfdTotalOthers + 1
                    End If
                End If


                ' WAS values A and B across unnamed modes give numWASTotalOthers 2, whichever
                ' modes they came from.
                If strWAS <> "" And InStr(tempWASTotalOthers, strWAS) = 0 Then
                    tempWASTotalOthers = tempWASTotalOthers & strWAS & vbCrLf
                    numWASTotalOthers = numWASTotalOthers + 1
                End If

                ' A WAS value joins tempWAScfdTotalOthers on its first unnamed-mode contact with a
                ' nonzero posQSL or posLOTW.
                If posQSL <> 0 Or posLOTW <> 0 Then
                    If strWAS <> "" And InStr(tempWAScfdTotalOthers, strWAS) = 0 Then
                        tempWAScfdTotalOthers = tempWAScfdTotalOthers & strWAS & vbCrLf
                        numWAScfdTotalOthers = numWAScfdTotalOthers + 1
                    End If
                End If

                ' The band split for unnamed modes uses the same band literals as the named modes.
                Select Case strBand
                    ' The 160m Others fields follow the same rules as the mode-wide Others fields.
                    Case "160m"
                        ' 160m contacts in any unnamed mode add 1 here. One contact in mode A and
                        ' one in mode B, both on 160m, give num160Others 2.
                        num160Others = num160Others + 1
                        If InStr(tempDXCC160Others, strDXCC) = 0 Then
                            tempDXCC160Others = tempDXCC160Others & strDXCC & vbCrLf
                            numDXCC160Others = numDXCC160Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' DXCC X on 160m in unnamed modes, at (0, 0) and then at (0, 1), gives
                            ' numDXCCcfd160Others 1, on the second contact.
                            If InStr(tempDXCCcfd160Others, strDXCC) = 0 Then
                                tempDXCCcfd160Others = tempDXCCcfd160Others & strDXCC & vbCrLf
                                numDXCCcfd160Others = numDXCCcfd160Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ160Others, strWAZ) = 0 Then
                            tempWAZ160Others = tempWAZ160Others & strWAZ & vbCrLf
                            numWAZ160Others = numWAZ160Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd160Others, strWAZ) = 0 Then
                                tempWAZcfd160Others = tempWAZcfd160Others & strWAZ & vbCrLf
                                numWAZcfd160Others = numWAZcfd160Others + 1
                            End If
                        End If

                        ' For 160m WAS values A and A in two different unnamed modes,
                        ' numWAS160Others stays at 1.
                        If strWAS <> "" And InStr(tempWAS160Others, strWAS) = 0 Then
                            tempWAS160Others = tempWAS160Others & strWAS & vbCrLf
                            numWAS160Others = numWAS160Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd160Others, strWAS) = 0 Then
                                tempWAScfd160Others = tempWAScfd160Others & strWAS & vbCrLf
                                numWAScfd160Others = numWAScfd160Others + 1
                            End If
                        End If
                    ' The 80m Others fields follow the same rules.
                    Case "80m"
                        ' Each 80m contact in an unnamed mode raises num80Others by one, before
                        ' the distinct-value checks.
                        num80Others = num80Others + 1
                        If InStr(tempDXCC80Others, strDXCC) = 0 Then
                            tempDXCC80Others = tempDXCC80Others & strDXCC & vbCrLf
                            numDXCC80Others = numDXCC80Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd80Others, strDXCC) = 0 Then
                                tempDXCCcfd80Others = tempDXCCcfd80Others & strDXCC & vbCrLf
                                numDXCCcfd80Others = numDXCCcfd80Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ80Others, strWAZ) = 0 Then
                            tempWAZ80Others = tempWAZ80Others & strWAZ & vbCrLf
                            numWAZ80Others = numWAZ80Others + 1
                        End If

                        ' For zone 14 on 80m in an unnamed mode at (0, 0) and then (1, 0),
                        ' tempWAZcfd80Others gains 14 on the second contact.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd80Others, strWAZ) = 0 Then
                                tempWAZcfd80Others = tempWAZcfd80Others & strWAZ & vbCrLf
                                numWAZcfd80Others = numWAZcfd80Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS80Others, strWAS) = 0 Then
                            tempWAS80Others = tempWAS80Others & strWAS & vbCrLf
                            numWAS80Others = numWAS80Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd80Others, strWAS) = 0 Then
                                tempWAScfd80Others = tempWAScfd80Others & strWAS & vbCrLf
                                numWAScfd80Others = numWAScfd80Others + 1
                            End If
                        End If
                    ' The 40m Others fields follow the same rules.
                    Case "40m"
                        ' 40m contacts in unnamed modes are counted here once per call.
                        num40Others = num40Others + 1
                        If InStr(tempDXCC40Others, strDXCC) = 0 Then
                            tempDXCC40Others = tempDXCC40Others & strDXCC & vbCrLf
                            numDXCC40Others = numDXCC40Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd40Others, strDXCC) = 0 Then
                                tempDXCCcfd40Others = tempDXCCcfd40Others & strDXCC & vbCrLf
                                numDXCCcfd40Others = numDXCCcfd40Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ40Others, strWAZ) = 0 Then
                            tempWAZ40Others = tempWAZ40Others & strWAZ & vbCrLf
                            numWAZ40Others = numWAZ40Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd40Others, strWAZ) = 0 Then
                                tempWAZcfd40Others = tempWAZcfd40Others & strWAZ & vbCrLf
                                numWAZcfd40Others = numWAZcfd40Others + 1
                            End If
                        End If

                        ' The 40m Others WAS list is separate from the mode-wide
                        ' tempWASTotalOthers. A value first worked on 20m is still new here.
                        If strWAS <> "" And InStr(tempWAS40Others, strWAS) = 0 Then
                            tempWAS40Others = tempWAS40Others & strWAS & vbCrLf
                            numWAS40Others = numWAS40Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd40Others, strWAS) = 0 Then
                                tempWAScfd40Others = tempWAScfd40Others & strWAS & vbCrLf
                                numWAScfd40Others = numWAScfd40Others + 1
                            End If
                        End If
                    ' The 30m Others fields follow the same rules.
                    Case "30m"
                        ' 30m contacts in unnamed modes land here only.
                        num30Others = num30Others + 1
                        If InStr(tempDXCC30Others, strDXCC) = 0 Then
                            tempDXCC30Others = tempDXCC30Others & strDXCC & vbCrLf
                            numDXCC30Others = numDXCC30Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd30Others, strDXCC) = 0 Then
                                tempDXCCcfd30Others = tempDXCCcfd30Others & strDXCC & vbCrLf
                                numDXCCcfd30Others = numDXCCcfd30Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ30Others, strWAZ) = 0 Then
                            tempWAZ30Others = tempWAZ30Others & strWAZ & vbCrLf
                            numWAZ30Others = numWAZ30Others + 1
                        End If

                        ' The 30m Others cfd zone step needs a nonzero flag and a non-empty zone.
                        ' Either one missing leaves it unchanged.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd30Others, strWAZ) = 0 Then
                                tempWAZcfd30Others = tempWAZcfd30Others & strWAZ & vbCrLf
                                numWAZcfd30Others = numWAZcfd30Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS30Others, strWAS) = 0 Then
                            tempWAS30Others = tempWAS30Others & strWAS & vbCrLf
                            numWAS30Others = numWAS30Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd30Others, strWAS) = 0 Then
                                tempWAScfd30Others = tempWAScfd30Others & strWAS & vbCrLf
                                numWAScfd30Others = numWAScfd30Others + 1
                            End If
                        End If

                    ' The 20m Others fields follow the same rules.
                    Case "20m"
                        ' For three 20m contacts in unnamed modes, num20Others reaches 3 over
                        ' three calls.
                        num20Others = num20Others + 1
                        If InStr(tempDXCC20Others, strDXCC) = 0 Then
                            tempDXCC20Others = tempDXCC20Others & strDXCC & vbCrLf
                            numDXCC20Others = numDXCC20Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd20Others, strDXCC) = 0 Then
                                tempDXCCcfd20Others = tempDXCCcfd20Others & strDXCC & vbCrLf
                                numDXCCcfd20Others = numDXCCcfd20Others + 1
                            End If
                        End If

                        ' Zones 14 and 25 on 20m in unnamed modes give numWAZ20Others 2. A third
                        ' contact in zone 14 adds nothing.
                        If strWAZ <> "" And InStr(tempWAZ20Others, strWAZ) = 0 Then
                            tempWAZ20Others = tempWAZ20Others & strWAZ & vbCrLf
                            numWAZ20Others = numWAZ20Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd20Others, strWAZ) = 0 Then
                                tempWAZcfd20Others = tempWAZcfd20Others & strWAZ & vbCrLf
                                numWAZcfd20Others = numWAZcfd20Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS20Others, strWAS) = 0 Then
                            tempWAS20Others = tempWAS20Others & strWAS & vbCrLf
                            numWAS20Others = numWAS20Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd20Others, strWAS) = 0 Then
                                tempWAScfd20Others = tempWAScfd20Others & strWAS & vbCrLf
                                numWAScfd20Others = numWAScfd20Others + 1
                            End If
                        End If

                    ' The 17m Others fields follow the same rules.
                    Case "17m"
                        ' 17m contacts in unnamed modes add 1 here.
                        num17Others = num17Others + 1
                        If InStr(tempDXCC17Others, strDXCC) = 0 Then
                            tempDXCC17Others = tempDXCC17Others & strDXCC & vbCrLf
                            numDXCC17Others = numDXCC17Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd17Others, strDXCC) = 0 Then
                                tempDXCCcfd17Others = tempDXCCcfd17Others & strDXCC & vbCrLf
                                numDXCCcfd17Others = numDXCCcfd17Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ17Others, strWAZ) = 0 Then
                            tempWAZ17Others = tempWAZ17Others & strWAZ & vbCrLf
                            numWAZ17Others = numWAZ17Others + 1
                        End If

                        ' Zones confirmed on 17m in unnamed modes collect here, apart from 17m
                        ' confirmations in the named modes.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd17Others, strWAZ) = 0 Then
                                tempWAZcfd17Others = tempWAZcfd17Others & strWAZ & vbCrLf
                                numWAZcfd17Others = numWAZcfd17Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS17Others, strWAS) = 0 Then
                            tempWAS17Others = tempWAS17Others & strWAS & vbCrLf
                            numWAS17Others = numWAS17Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd17Others, strWAS) = 0 Then
                                tempWAScfd17Others = tempWAScfd17Others & strWAS & vbCrLf
                                numWAScfd17Others = numWAScfd17Others + 1
                            End If
                        End If

                    ' The 15m Others fields follow the same rules.
                    Case "15m"
                        ' Each 15m contact in an unnamed mode raises num15Others once.
                        num15Others = num15Others + 1
                        If InStr(tempDXCC15Others, strDXCC) = 0 Then
                            tempDXCC15Others = tempDXCC15Others & strDXCC & vbCrLf
                            numDXCC15Others = numDXCC15Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd15Others, strDXCC) = 0 Then
                                tempDXCCcfd15Others = tempDXCCcfd15Others & strDXCC & vbCrLf
                                numDXCCcfd15Others = numDXCCcfd15Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ15Others, strWAZ) = 0 Then
                            tempWAZ15Others = tempWAZ15Others & strWAZ & vbCrLf
                            numWAZ15Others = numWAZ15Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd15Others, strWAZ) = 0 Then
                                tempWAZcfd15Others = tempWAZcfd15Others & strWAZ & vbCrLf
                                numWAZcfd15Others = numWAZcfd15Others + 1
                            End If
                        End If

                        ' WAS values A, "" and B on 15m in unnamed modes give numWAS15Others 2.
                        ' The empty value does not enter the list.
                        If strWAS <> "" And InStr(tempWAS15Others, strWAS) = 0 Then
                            tempWAS15Others = tempWAS15Others & strWAS & vbCrLf
                            numWAS15Others = numWAS15Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd15Others, strWAS) = 0 Then
                                tempWAScfd15Others = tempWAScfd15Others & strWAS & vbCrLf
                                numWAScfd15Others = numWAScfd15Others + 1
                            End If
                        End If

                    ' The 12m Others fields follow the same rules.
                    Case "12m"
                        ' 12m contacts in unnamed modes reach this case only with strBand exactly
                        ' "12m".
                        num12Others = num12Others + 1
                        If InStr(tempDXCC12Others, strDXCC) = 0 Then
                            tempDXCC12Others = tempDXCC12Others & strDXCC & vbCrLf
                            numDXCC12Others = numDXCC12Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd12Others, strDXCC) = 0 Then
                                tempDXCCcfd12Others = tempDXCCcfd12Others & strDXCC & vbCrLf
                                numDXCCcfd12Others = numDXCCcfd12Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ12Others, strWAZ) = 0 Then
                            tempWAZ12Others = tempWAZ12Others & strWAZ & vbCrLf
                            numWAZ12Others = numWAZ12Others + 1
                        End If

                        ' For zone 25 on 12m in an unnamed mode at (1, 0), both 12m Others zone
                        ' lists gain 25 in the same call if it is new to each.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd12Others, strWAZ) = 0 Then
                                tempWAZcfd12Others = tempWAZcfd12Others & strWAZ & vbCrLf
                                numWAZcfd12Others = numWAZcfd12Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS12Others, strWAS) = 0 Then
                            tempWAS12Others = tempWAS12Others & strWAS & vbCrLf
                            numWAS12Others = numWAS12Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd12Others, strWAS) = 0 Then
                                tempWAScfd12Others = tempWAScfd12Others & strWAS & vbCrLf
                                numWAScfd12Others = numWAScfd12Others + 1
                            End If
                        End If

                    ' The 10m Others fields follow the same rules.
                    Case "10m"
                        ' For two 10m contacts in unnamed modes, num10Others reaches 2.
                        num10Others = num10Others + 1
                        If InStr(tempDXCC10Others, strDXCC) = 0 Then
                            tempDXCC10Others = tempDXCC10Others & strDXCC & vbCrLf
                            numDXCC10Others = numDXCC10Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd10Others, strDXCC) = 0 Then
                                tempDXCCcfd10Others = tempDXCCcfd10Others & strDXCC & vbCrLf
                                numDXCCcfd10Others = numDXCCcfd10Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ10Others, strWAZ) = 0 Then
                            tempWAZ10Others = tempWAZ10Others & strWAZ & vbCrLf
                            numWAZ10Others = numWAZ10Others + 1
                        End If

                        ' Zone 14 on 10m in an unnamed mode at (0, 0) stays out of
                        ' tempWAZcfd10Others until a later nonzero 10m contact in that zone.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd10Others, strWAZ) = 0 Then
                                tempWAZcfd10Others = tempWAZcfd10Others & strWAZ & vbCrLf
                                numWAZcfd10Others = numWAZcfd10Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS10Others, strWAS) = 0 Then
                            tempWAS10Others = tempWAS10Others & strWAS & vbCrLf
                            numWAS10Others = numWAS10Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd10Others, strWAS) = 0 Then
                                tempWAScfd10Others = tempWAScfd10Others & strWAS & vbCrLf
                                numWAScfd10Others = numWAScfd10Others + 1
                            End If
                        End If

                    ' The 6m Others fields follow the same rules.
                    Case "6m"
                        ' "6m" is the last named band. Unnamed-mode contacts on any other band go
                        ' to numOthersOthers below.
                        num6Others = num6Others + 1
                        If InStr(tempDXCC6Others, strDXCC) = 0 Then
                            tempDXCC6Others = tempDXCC6Others & strDXCC & vbCrLf
                            numDXCC6Others = numDXCC6Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfd6Others, strDXCC) = 0 Then
                                tempDXCCcfd6Others = tempDXCCcfd6Others & strDXCC & vbCrLf
                                numDXCCcfd6Others = numDXCCcfd6Others + 1
                            End If
                        End If

                        If strWAZ <> "" And InStr(tempWAZ6Others, strWAZ) = 0 Then
                            tempWAZ6Others = tempWAZ6Others & strWAZ & vbCrLf
                            numWAZ6Others = numWAZ6Others + 1
                        End If

                        ' Zones confirmed on 6m in unnamed modes collect here.
                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfd6Others, strWAZ) = 0 Then
                                tempWAZcfd6Others = tempWAZcfd6Others & strWAZ & vbCrLf
                                numWAZcfd6Others = numWAZcfd6Others + 1
                            End If
                        End If

                        If strWAS <> "" And InStr(tempWAS6Others, strWAS) = 0 Then
                            tempWAS6Others = tempWAS6Others & strWAS & vbCrLf
                            numWAS6Others = numWAS6Others + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAS <> "" And InStr(tempWAScfd6Others, strWAS) = 0 Then
                                tempWAScfd6Others = tempWAScfd6Others & strWAS & vbCrLf
                                numWAScfd6Others = numWAScfd6Others + 1
                            End If
                        End If

                    ' This bucket takes contacts whose mode and band both fell to Case Else.
                    ' numOthersOthers together with num160Others through num6Others adds up to
                    ' numTotalOthers.
                    Case Else
                        ' For a contact in mode A on "2m" and one in mode B on "70cm",
                        ' numOthersOthers reaches 2 and numTotalOthers, raised earlier, also rises
                        ' by 2.
                        numOthersOthers = numOthersOthers + 1
                        ' DXCC values from every unnamed mode on every unnamed band share this one
                        ' list, so X seen in two such combinations counts once.
                        If InStr(tempDXCCOthersOthers, strDXCC) = 0 Then
                            tempDXCCOthersOthers = tempDXCCOthersOthers & strDXCC & vbCrLf
                            numDXCCOthersOthers = numDXCCOthersOthers + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If InStr(tempDXCCcfdOthersOthers, strDXCC) = 0 Then
                                tempDXCCcfdOthersOthers = tempDXCCcfdOthersOthers & strDXCC & vbCrLf
                                numDXCCcfdOthersOthers = numDXCCcfdOthersOthers + 1
                            End If
                        End If

                        ' Zone 14 in mode A on "2m" and in mode B on "70cm" leaves
                        ' numWAZOthersOthers at 1.
                        If strWAZ <> "" And InStr(tempWAZOthersOthers, strWAZ) = 0 Then
                            tempWAZOthersOthers = tempWAZOthersOthers & strWAZ & vbCrLf
                            numWAZOthersOthers = numWAZOthersOthers + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            If strWAZ <> "" And InStr(tempWAZcfdOthersOthers, strWAZ) = 0 Then
                                tempWAZcfdOthersOthers = tempWAZcfdOthersOthers & strWAZ & vbCrLf
                                numWAZcfdOthersOthers = numWAZcfdOthersOthers + 1
                            End If
                        End If

                        ' WAS values A and B from any unnamed mode on any unnamed band give
                        ' numWASOthersOthers 2.
                        If strWAS <> "" And InStr(tempWASOthersOthers, strWAS) = 0 Then
                            tempWASOthersOthers = tempWASOthersOthers & strWAS & vbCrLf
                            numWASOthersOthers = numWASOthersOthers + 1
                        End If

                        If posQSL <> 0 Or posLOTW <> 0 Then
                            ' This is the final step of the Sub for an unnamed mode on an unnamed
                            ' band. After it, both Select blocks end and the call returns.
                            If strWAS <> "" And InStr(tempWAScfdOthersOthers, strWAS) = 0 Then
                                tempWAScfdOthersOthers = tempWAScfdOthersOthers & strWAS & vbCrLf
                                numWAScfdOthersOthers = numWAScfdOthersOthers + 1
                            End If
                        End If

                End Select

        End Select
    End Sub

End Class
