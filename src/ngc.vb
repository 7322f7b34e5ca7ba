''' <summary>
''' Decides whether a catalogue object passes the user's NGC display filters, and turns its type
''' code and abbreviated description into readable text. The filter reads only the arguments and
''' My.Settings. It rejects the object at the first failing test, in this order: magnitude, size,
''' type, then description marks. The decoder reads lookup rows from frmConstellations.lstNGCTypes
''' and lstNGCDescriptions, so those lists must be filled before it is called. It splits the
''' description into tokens, expands each token by a fixed pattern, a keyword list or a table
''' lookup, and finally trims trailing commas and spaces.
''' </summary>
Public Class NGC

#Region "NGC details for identifiers"

    ''' <summary>
    ''' Returns True when the object should be kept. A magnitude or diameter of zero is treated as
    ''' unknown, not as a real value.
    ''' </summary>
    Public Function ChkNGClFilter(ByVal pNGCDesc As String, ByVal pMag As Single, ByVal pDiameter As Single, ByVal pType As String) As Boolean
        Dim wOK As Boolean

        ' Starts as True, so a disabled filter, or an object that passes every test, is kept.
        ChkNGClFilter = True
        If Not My.Settings.NGCFilter_on Then Exit Function

        'mag filter
        If pMag = 0 Then
            If My.Settings.NGCFilter_excludeUnknownMag Then
                ChkNGClFilter = False
                Exit Function
            End If
        Else
            ' "DIMMER" keeps magnitudes at or above the threshold, because a higher magnitude is
            ' fainter. With a threshold of 10, magnitude 8 is rejected and 12 is kept. Any other
            ' direction keeps magnitudes at or below the threshold.
            If My.Settings.NGCFilter_magThresholdDirection = "DIMMER" Then
                If pMag < My.Settings.NGCFilter_magThresholdValue Then
                    ChkNGClFilter = False
                    Exit Function
                End If
            Else
                If pMag > My.Settings.NGCFilter_magThresholdValue Then
                    ChkNGClFilter = False
                    Exit Function
                End If
            End If
        End If

        'size filter
        If pDiameter = 0 Then
            If My.Settings.NGCFilter_excludeUnknownSize Then
                ChkNGClFilter = False
                Exit Function
            End If
        Else
            ' "BIGGER" keeps diameters at or above the threshold, and any other direction keeps
            ' those at or below it. With a threshold of 5, a diameter of 3 is rejected under
            ' "BIGGER" and kept otherwise.
            If My.Settings.NGCFilter_sizeThresholdDirection = "BIGGER" Then
                If pDiameter < My.Settings.NGCFilter_sizeThresholdValue Then
                    ChkNGClFilter = False
                    Exit Function
                End If
            Else
                If pDiameter > My.Settings.NGCFilter_sizeThresholdValue Then
                    ChkNGClFilter = False
                    Exit Function
                End If
            End If
        End If

        'type filter
        wOK = True
        ' Type codes are grouped into categories, each switched on or off by its own setting. "-",
        ' "?", "PD" and any code not listed fall under the unknown setting.
        Select Case pType
            Case "-"
                If Not My.Settings.NGCFilter_unknown Then wOK = False
            Case "*"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "***"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "*?"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "?"
                If Not My.Settings.NGCFilter_unknown Then wOK = False
            Case "AST"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "C+N"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "D*"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "D*?"
                If Not My.Settings.NGCFilter_Stars Then wOK = False
            Case "GB"
                If Not My.Settings.NGCFilter_globCluster Then wOK = False
            Case "GX"
                If Not My.Settings.NGCFilter_galaxy Then wOK = False
            Case "KT"
                If Not My.Settings.NGCFilter_Nebulae Then wOK = False
            Case "NB"
                If Not My.Settings.NGCFilter_Nebulae Then wOK = False
            Case "OC"
                If Not My.Settings.NGCFilter_openCluster Then wOK = False
            Case "PD"
                If Not My.Settings.NGCFilter_unknown Then wOK = False
            Case "PL"
                If Not My.Settings.NGCFilter_planetaryNeb Then wOK = False
            Case Else
                If Not My.Settings.NGCFilter_unknown Then wOK = False
        End Select
        If Not wOK Then
            ChkNGClFilter = False
            Exit Function
        End If

        'description filter
        If Not My.Settings.NGCFilter_remarkable Then
            ' "!!" and "!!!" both contain "!", so turning off the remarkable setting also drops
            ' them. The very-remarkable and magnificent settings only matter while the earlier
            ' ones are on. For example, with remarkable on and veryRemarkable off, "!!!" is
            ' dropped by the "!!" test.
            If InStr(pNGCDesc, "!") > 0 Then
                ChkNGClFilter = False
                Exit Function
            End If
        End If
        If Not My.Settings.NGCFilter_veryRemarkable Then
            If InStr(pNGCDesc, "!!") > 0 Then
                ChkNGClFilter = False
                Exit Function
            End If
        End If
        If Not My.Settings.NGCFilter_magnificent Then
            If InStr(pNGCDesc, "!!!") > 0 Then
                ChkNGClFilter = False
                Exit Function
            End If
        End If

    End Function

    ''' <summary>
    ''' Fills both ByRef results: the type meaning from the type table and an expanded sentence from
    ''' the comma- or space-separated description codes.
    ''' </summary>
    Public Sub GetNGCDecodes(ByVal pTypeCode As String, ByRef pTypeDecode As String, ByVal pDescripCode As String, ByRef pDescripDecode As String)
        Dim wI As Byte
        Dim wJ As Byte
        Dim wK As Byte
        Dim wL As Byte
        Dim wOutput As String = ""
        Dim wFound As Boolean
        ' Column 0 holds a token and column 1 the separator written after its expansion. There are
        ' 101 rows, so a description with more tokens raises an exception, and the Catch turns
        ' that into empty results.
        Dim wDescripps(100, 2) As String
        Dim wUBound As Byte
        Dim wDescrip() As String
        Dim wDescripp() As String
        Dim wUBound3 As Byte
        Dim wType As SelteVanDataSet.ngc_typesRow
        Dim wDesc As SelteVanDataSet.ngc_descriptionsRow
        Dim wDesc2 As SelteVanDataSet.ngc_descriptionsRow

        Try
            pTypeDecode = ""
            pDescripDecode = ""
            ' Scans every row without stopping, so a later matching row overwrites an earlier one.
            ' No match leaves the type decode empty.
            For Each wType In frmConstellations.lstNGCTypes
                If wType.Item("code").ToString = pTypeCode Then
                    pTypeDecode = wType.Item("description").ToString
                End If
            Next
            wDescrip = pDescripCode.Split(",")
            pDescripDecode = ""
            ' Holds the comma-piece count before any re-split by spaces. A single-word token then
            ' gets ", " as its separator when the description had commas, and " " when it had
            ' none.
            wUBound3 = UBound(wDescrip)

            'trim leading spaces from words including between commas as well as at start of 1st word
            If UBound(wDescrip) > 0 Then
                For wJ = 0 To UBound(wDescrip)
                    ' An empty piece, as in "a,,b" or a trailing comma, is skipped below.
                    If wDescrip(wJ).StartsWith(" ") Then wDescrip(wJ) = Mid(wDescrip(wJ), 2)
                Next
            End If

            'if no comma then at least split at spaces
            If UBound(wDescrip) = 0 Then
                ' Split with no delimiter breaks the string at spaces.
                wDescrip = Split(pDescripCode)
            End If

            ' A single word skips all expansion and is returned as it is, apart from the trailing
            ' trim at RE_COMMA.
            If UBound(wDescrip) = 0 Then
                pDescripDecode = wDescrip(0)
                GoTo RE_COMMA
            End If

            wUBound = 0
            wOutput = ""
            For wI = 0 To UBound(wDescrip)
                wDescripp = Split(wDescrip(wI), " ")
                ' A comma piece with no space keeps the comma separator. A multi-word piece is
                ' broken into words separated by spaces, and the empty words left by double spaces
                ' are skipped, as are empty pieces. For example, "pF, S, R" gives tokens pF, S, R
                ' each followed by ", ".
                If UBound(wDescripp) = 0 And wDescrip(wI) <> "" Then
                    wDescripps(wUBound, 0) = wDescrip(wI)
                    If wUBound3 = 0 Then
                        wDescripps(wUBound, 1) = " "
                    Else
                        wDescripps(wUBound, 1) = ", "
                    End If
                    wOutput = wOutput & wDescripps(wUBound, 0) & "|"
                    wUBound = wUBound + 1
                Else
                    For wK = 0 To UBound(wDescripp)
                        If wDescripp(wK) <> "" Then
                            wDescripps(wUBound, 0) = wDescripp(wK)
                            wDescripps(wUBound, 1) = " "
                            wOutput = wOutput & wDescripps(wUBound, 0) & "|"
                            wUBound = wUBound + 1
                        End If
                    Next
                End If
            Next

            ' Each token is tried in turn: pass-through patterns, then the fixed keyword and
            ' abbreviation list, then a whole-code table lookup, then a character-by-character
            ' lookup, and finally it is copied verbatim.
            For wK = 0 To wUBound - 1
                wFound = False
                'if code is a digit
                'RACE(post 1985)
                If validation.utlIsDigit(wDescripps(wK, 0).Substring(0, 1)) Then
                    pDescripDecode = pDescripDecode & " " & wDescripps(wK, 0) & " "
                    wFound = True

                    'if code begins with an asterisk then ignore the asterisk
                    'RACE
                ElseIf wDescripps(wK, 0).Substring(0, 1) = "*" And Len(wDescripps(wK, 0)) > 1 Then
                    If validation.utlIsDigit(Mid(wDescripps(wK, 0), 2, 1)) Then
                        pDescripDecode = pDescripDecode & " " & wDescripps(wK, 0) & " "
                        wFound = True
                    End If

                    'if code begins with a bracket
                    'RACE
                ElseIf wDescripps(wK, 0).Substring(0, 1) = "(" Or wDescripps(wK, 0).Substring(wDescripps(wK, 0).Length - 1, 1) = ")" Or wDescripps(wK, 0).Substring(wDescripps(wK, 0).Length - 1, 1) = "?" Then
                    pDescripDecode = pDescripDecode & " " & wDescripps(wK, 0) & " "
                    wFound = True

                ElseIf wDescripps(wK, 0).Substring(0, 1) = "M" Then
                    If Len(wDescripps(wK, 0)) > 1 Then
                        If validation.utlIsDigit(Mid(wDescripps(wK, 0), 2, 1)) Then
                            pDescripDecode = pDescripDecode & " " & wDescripps(wK, 0) & " "
                            wFound = True
                        End If
                    End If
                End If
                If wFound = False Then

                    ' Listed words are copied as they are, and fixed abbreviations are expanded.
                    ' The four "p" codes carry their own trailing comma, so no token separator is
                    ' added for them.
                    Select Case wDescripps(wK, 0)
                        'keywords/not decoded !!! are reproduced
                        Case "a", "and", "of", "or", "in", "is", "end", "nebula", "&", _
                             "only", "poor", "around", "nebulous", "faintest", "brightest", _
                             "stellar", "nearly", "centre", "close", "several", "=", "to", _
                             "IC", "fainter", "smaller", "larger", "brighter", "train", "no", _
                             "descrip", "nonexistent", "only", "faint", "bright", "star", "stars", _
                             "suspected", "Dneb", "DNeb", "Dneb;", "with", "line", "slight", _
                             "slightly", "like", "makes", "little", "lot", "LMC", "SMC", "group", _
                             "connected", "about", "wisps", "ring", "than"
                            pDescripDecode = pDescripDecode & " " & wDescripps(wK, 0) & " "
                            wFound = True

                        Case "cl", "cl."
                            pDescripDecode = pDescripDecode & " cluster "
                            wFound = True
                        Case "st", "st;"
                            pDescripDecode = pDescripDecode & " stars "
                            wFound = True
                        Case "D*"
                            pDescripDecode = pDescripDecode & " Double star "
                            wFound = True
                        Case "pF"
                            pDescripDecode = pDescripDecode & " Pretty faint, "
                            wFound = True
                        Case "pB"
                            pDescripDecode = pDescripDecode & " Pretty bright, "
                            wFound = True
                        Case "pL"
                            pDescripDecode = pDescripDecode & " Pretty large, "
                            wFound = True
                        Case "pS"
                            pDescripDecode = pDescripDecode & " Pretty small, "
                            wFound = True
                        ' "s" becomes "south" only when the next token is "of". Otherwise wFound
                        ' stays False and the per-character lookup handles it.
                        Case "s"
                            If wK < wUBound Then
                                If wDescripps(wK + 1, 0) = "of" Then
                                    pDescripDecode = pDescripDecode & " south "
                                    wFound = True
                                End If
                            End If
                        Case Else
                            ' The first matching description row supplies the meaning. The token's
                            ' separator follows it, except before "of" or "&", where a plain space
                            ' is used so the phrase is not broken by a comma.
                            For Each wDesc In frmConstellations.lstNGCDescriptions
                                If wDesc.Item("code").ToString = wDescripps(wK, 0) Then
                                    pDescripDecode = pDescripDecode & wDesc.Item("meaning").ToString
                                    If wK < wUBound Then
                                        Select Case wDescripps(wK + 1, 0)
                                            Case "of", "&"
                                                pDescripDecode = pDescripDecode & " "
                                            Case Else
                                                pDescripDecode = pDescripDecode & wDescripps(wK, 1)
                                        End Select
                                    End If
                                    wFound = True
                                    Exit For
                                End If
                            Next
                    End Select
                End If
                ' Each character that is itself a code adds its meaning and a space, and
                ' characters with no match are skipped. The token's separator is added once, after
                ' all characters, if any of them matched.
                If Not wFound Then
                    'if there are two or more letters handle each letter
                    For wL = 1 To Len(wDescripps(wK, 0))
                        For Each wDesc2 In frmConstellations.lstNGCDescriptions
                            If wDesc2.Item("code").ToString = Mid(wDescripps(wK, 0), wL, 1) Then
                                Select Case wDesc2.Item("code").ToString
                                    ' "l" followed by "b" becomes "little", and any other "l"
                                    ' becomes "long".
                                    Case "l"
                                        'larger or less?
                                        If Mid(wDescripps(wK, 0), wL + 1, 1) = "b" Then
                                            pDescripDecode = pDescripDecode & " little "
                                        Else
                                            pDescripDecode = pDescripDecode & " long "
                                        End If
                                    Case Else
                                        pDescripDecode = pDescripDecode & wDesc2.Item("meaning").ToString & " "
                                End Select
                                wFound = True
                                Exit For
                            End If
                        Next
                    Next
                    If wFound Then pDescripDecode = pDescripDecode & wDescripps(wK, 1)
                End If
                ' When neither the whole token nor any of its characters matched, the token is
                ' copied verbatim with its separator.
                If Not wFound Then
                    pDescripDecode = pDescripDecode & wDescripps(wK, 0) & wDescripps(wK, 1)
                End If
            Next

            'strip off trailing commas and call subroutine again
            '19-July-2000
            GoTo RE_COMMA
' Together with RE_COMMA this forms a loop that removes one final comma or space at a time. It
' stops when the last character is neither, or the string is empty. For example, "Pretty faint, "
' becomes "Pretty faint".
STRIP_COMMA:
            pDescripDecode = pDescripDecode.Substring(0, Len(pDescripDecode) - 1)
RE_COMMA:
            If Len(pDescripDecode) > 0 Then
                If pDescripDecode.Substring(pDescripDecode.Length - 1, 1) = "," Or pDescripDecode.Substring(pDescripDecode.Length - 1, 1) = " " Then GoTo STRIP_COMMA
            End If

        Catch ex As Exception
            ' On any exception both outputs are set to empty, so callers never get partly built
            ' text.
            pTypeDecode = ""
            pDescripDecode = ""
        End Try

    End Sub

#End Region

End Class
