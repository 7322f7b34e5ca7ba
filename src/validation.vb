' Shared helpers for form input. Keystroke filters take a character code and return it when
' allowed, or 0 after a beep when not. String checks try a conversion and report whether it
' worked. Date and time parsers also return the parts they find, and two functions give today's
' date and the current time as short strings. No function keeps state, so they can be called in
' any order; utlValidDate takes its year limits from the two private constants.
Option Strict Off
Option Explicit On

Public Class validation

''' <summary>
''' Bounds for utlValidDate, both inclusive, so 1900 and 2100 pass and 1899 fails.
''' </summary>
Private Const MIN_DATE As Short = 1900
Private Const MAX_DATE As Short = 2100

'Event logging constants
Public Const Working As Short = 0
Public Const Normal As Short = 1

''' <summary>
''' Uppercases the first character, lowercases the rest, then uppercases only the letter after the
''' first space: "new YORK city" becomes "New York city". An empty or Nothing input gives an empty
''' string, since InStr then finds no space.
''' </summary>
Public Shared Function UtlInitCap(ByVal pstr As String) As String
    
    Dim pIndex As Integer
    Dim pNewStr As String
    
    Dim pTempStr As String
    
    
    pNewStr = ""
    pTempStr = ""
    
    If Len(pstr) > 0 Then
        pTempStr = UCase(Mid(pstr, 1, 1)) & LCase(Mid(pstr, 2))
    End If
    
    pIndex = InStr(1, pTempStr, " ")
    
    If pIndex > 0 Then
        pTempStr = Mid(pTempStr, 1, pIndex) & UCase(Mid(pTempStr, pIndex + 1, 1)) & _
                   Mid(pTempStr, pIndex + 2)
    End If
    
    UtlInitCap = pTempStr
    

End Function

Public Shared Function UtlAlphaOnly(ByVal pKeyAscii As Short) As Short
    
    ' Codes 65 through Asc("z") pass except the block from Asc("[") to Asc("`"), which leaves A to
    ' Z and a to z. Space, backspace and tab also pass.
    If (pKeyAscii < 65 Or pKeyAscii > Asc("z") Or (pKeyAscii >= Asc("[") And pKeyAscii <= Asc("`"))) And (pKeyAscii <> 32) And (pKeyAscii <> 8) And (pKeyAscii <> 9) Then
               
               'Case other than A-Z,a-z,space,backspace, tab is pressed.
               UtlAlphaOnly = 0
               Beep()
    Else
               UtlAlphaOnly = pKeyAscii
    End If
    
End Function

Public Shared Function UtlAlphaNumOnly(ByVal pKeyAscii As Short) As Short
    
    ' Same rule as UtlAlphaOnly, but the range starts at 48 so digits pass, and codes 58 to 64,
    ' which lie between the digits and the capitals, are rejected.
    If (pKeyAscii < 48 Or pKeyAscii > Asc("z") Or _
        (pKeyAscii >= Asc("[") And pKeyAscii <= Asc("`") Or _
        (pKeyAscii >= 58 And pKeyAscii <= 64))) And _
        (pKeyAscii <> 32) And (pKeyAscii <> 8) And (pKeyAscii <> 9) Then
                            'Case other than A-Z,a-z,0-9,space,backspace, tab is pressed.
          UtlAlphaNumOnly = 0
          Beep()
    Else
          UtlAlphaNumOnly = pKeyAscii
    End If

End Function


Public Shared Function UtlNumericOnly(ByVal pKeyAscii As Short, Optional ByVal pSign As Boolean = False) As Short
    
    ' With pSign set, "+" and "-" pass at any position and any number of times, since only the
    ' single key is judged, not the resulting text.
    If pSign = True And ((pKeyAscii = Asc("+")) Or (pKeyAscii = Asc("-"))) Then
        UtlNumericOnly = pKeyAscii
        
    ElseIf (pKeyAscii < 48 Or pKeyAscii > 57) And pKeyAscii <> 8 And pKeyAscii <> 9 Then
        'If NOT backspace, tab or numbers are pressed.
        UtlNumericOnly = 0
        Beep()
    Else
        UtlNumericOnly = pKeyAscii
    End If

End Function

Public Shared Function UtlRealOnly(ByVal pKeyAscii As Short, Optional ByVal pSign As Boolean = False) As Short
    'Create this function if there is a requirement of
    'entering real values in a textbox
    
    If pSign = True And ((pKeyAscii = Asc("+")) Or (pKeyAscii = Asc("-"))) Then
        UtlRealOnly = pKeyAscii
    ElseIf (pKeyAscii < 48 Or pKeyAscii > 57) And pKeyAscii <> 8 And pKeyAscii <> 46 And pKeyAscii <> Asc(",") And pKeyAscii <> 9 Then
        'If NOT backspace, tab an period is pressed.
        UtlRealOnly = 0
        Beep()
    Else
        UtlRealOnly = pKeyAscii
    End If
    
End Function

Public Shared Function utlValidateReal(ByVal pValue As String) As Boolean

    Try
        Dim pNbr As Double
        ' CDbl follows the current culture. An empty or non-numeric string throws and is reported
        ' as False.
        pNbr = CDbl(pValue)
        utlValidateReal = True
    Catch ex As Exception
        Return False
    End Try

End Function

Public Shared Function utlValidDate(ByVal pstrVal As Object, ByRef Pdate As Date, ByRef Pday As Integer, ByRef pMonth As Integer, ByRef pYear As Integer, ByRef pErrStr As String) As Boolean


' The general message is set first so the Catch path still returns an explanation. The two
' specific failures below replace it.
pErrStr = "Inavlid date - check format and check that year is between " & MIN_DATE.ToString & "  " & MAX_DATE.ToString

    Try
        
        If IsDate(pstrVal) = False Then
            pErrStr = "Inavlid date format"
            Return False
        End If
        
        Pdate = CDate(pstrVal)
        ' Day, month and year are written before the range test, so a rejected year still leaves
        ' them filled.
        Pday = DatePart("d", Pdate)
        pMonth = DatePart("m", Pdate)
        pYear = DatePart("yyyy", Pdate)
        
        If pYear < MIN_DATE Or pYear > MAX_DATE Then
            pErrStr = "Date must be between years " & MIN_DATE.ToString & " " & MAX_DATE.ToString
            Return False
        End If
        
        Return True
    
    Catch ex As Exception
        Return False
    End Try

End Function
Public Shared Function UtlIsNumber(ByVal pNumber As String) As Boolean
        
        Try
            Dim pFloat As Single
            ' Same approach as utlValidateReal, but the text is converted to Single.
            pFloat = CSng(pNumber)
            Return True
        Catch ex As Exception
            Return False
        End Try
        
End Function

Public Shared Function utlValidTime(ByVal pstrVal As String, ByRef pHr As Integer, ByRef pMin As Integer) As Boolean
'Checks for a valid time passed through the parameter. It returns
'the time broken down in hours and minutes.


Dim pValTime As Date

    Try
        ' A fixed date is prefixed so a time-only string parses. Day and month are both 1, so the
        ' date reads the same in either day/month order. The date alone is no time.
        If Trim(pstrVal) = "" Then Return False
        pValTime = CDate("1/1/2000 " & pstrVal)
        ' DatePart "h" gives the 24-hour value, so "2:30 PM" yields 14 and 30.
        pHr = DatePart("h", pValTime)
        pMin = DatePart("n", pValTime)
        Return True
    Catch ex As Exception
        Return False
    End Try

End Function

Public Shared Function utlIsDigit(ByVal pchr As String) As Boolean

    ' Only a one-character string from "0" to "9" matches. "12", "" and " 5" return False.
    Select Case pchr
        Case "0"
            Return True
        Case "1"
            Return True
        Case "2"
            Return True
        Case "3"
            Return True
        Case "4"
            Return True
        Case "5"
            Return True
        Case "6"
            Return True
        Case "7"
            Return True
        Case "8"
            Return True
        Case "9"
            Return True
        Case Else
            Return False
    End Select

End Function

Public Shared Function utlGetTodayShortDate() As String

    ' Uses the current culture's short date pattern, with no time part.
    Return Today.ToShortDateString

End Function

Public Shared Function utlGetTodayShortTime() As String

    Return Now.ToShortTimeString

End Function

End Class
