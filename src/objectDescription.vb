' Builds the display text and coordinate strings for one sky object, chosen by its catalog type.
' SetDescription reads that catalog's columns from a data row. It composes a one-line description
' and a second form with a blank line before the notes. It turns the decimal RA and Dec into
' hours:minutes and degrees:minutes text through a calculations instance, then stores all five
' results in private fields. The read-only properties only return those fields, so they hold
' Nothing until SetDescription has run, and each later call replaces all five values together.
Option Strict Off
Option Explicit On

Public Class objectDescription

    ''' <summary>
    ''' declares the object types
    ''' </summary>
    Enum objectDescType
        ''' <summary>
        ''' Members take the values 0 to 11 in declaration order. SetDescription has a case for each
        ''' member except NoObject, which falls to its Case Else, as does any other integer cast to
        ''' this type.
        ''' </summary>
        BrightStar
        TychoStar
        DoubleStar
        VarStar
        LX200Star
        Planet
        Messier
        Caldwell
        Herschel
        NGC
        MyObject
        NoObject
    End Enum

    ''' <summary>
    ''' The ID of the object (e.g. M31, NGC7000, etc
    ''' </summary>
    Private _ID As String

    ''' <summary>
    ''' The description including the name and type and mag (e.g 1st Magnitude star, Type O etc
    ''' </summary>
    Private _description As String

    ''' <summary>
    ''' The description including the name and type and mag (e.g 1st Magnitude star, Type O etc
    ''' It is formatted with carriage returns and linefeeds before the notes section for display
    ''' in the figure's label
    ''' </summary>
    Private _descriptionWithNotesBreak As String

    ''' <summary>
    ''' The right ascension as a string
    ''' </summary>
    Private _ra As String

    ''' <summary>
    ''' The declination as a string
    ''' </summary>
    Private _dec As String

    ''' <summary>
    ''' Returns the description
    ''' </summary>
    Public ReadOnly Property description() As String
        Get
            Return _description
        End Get
    End Property

    ''' <summary>
    ''' Returns the description plus a line break followed by Notes
    ''' </summary>
    Public ReadOnly Property descriptionWithNotesBreak() As String
        Get
            ' For objects with notes, this differs from description by two CrLf pairs before
            ' "Notes: " in place of ", Notes: ". For the star types, which have no notes, both
            ' texts are the same.
            Return _descriptionWithNotesBreak
        End Get
    End Property

    ''' <summary>
    ''' Returns the RA
    ''' </summary>
    Public ReadOnly Property ra() As String
        Get
            ' Hours and minutes as "hh:mm" with seconds left off, or "?" when the type had no
            ' case.
            Return _ra
        End Get
    End Property

    ''' <summary>
    ''' Returns the Dec
    ''' </summary>
    Public ReadOnly Property dec() As String
        Get
            ' Degrees and minutes. The Planet, LX200Star and NGC cases always carry a "+" or "-",
            ' while the other cases prefix only "-" and leave north values unsigned.
            Return _dec
        End Get
    End Property

    ''' <summary>
    ''' Returns the ID
    ''' </summary>
    Public ReadOnly Property ID() As String
        Get
            ' Empty for Planet and TychoStar, which set no ID, and for NoObject.
            Return _ID
        End Get
    End Property

    ''' <summary>
    ''' This sets the details according to the object type based on the information in the
    ''' data row
    ''' </summary>
    ''' <param name="pObject">The object type</param>
    ''' <param name="pRA">the object's RA as a decimal</param>
    ''' <param name="pDec">the object's declination as a decimal</param>
    ''' <param name="pDr">the object's data row</param>
    Public Sub SetDescription(ByVal pObject As objectDescType, ByVal pRA As Double, _
        ByVal pDec As Double, ByVal pDr As System.Data.DataRow)
        ' Each case fills locals, and they are copied into the fields only after the Select
        ' completes. A missing column or a failed conversion part way through therefore reaches
        ' the Catch, which blanks all five fields, rather than leaving a mix of old and new
        ' values.
        Dim lclCalcs As calculations
        Dim pRAStr As String
        Dim pDecStr As String
        Dim pstrlName As String
        Dim pstrlDesc As String
        Dim pnewDescrip As String
        Dim lv_descript As String
        Dim pAlignStar As Integer
        Dim pdegrees As Integer
        Dim pMinutes As Integer
        Dim pseconds As Double
        Dim pSign As String
        Dim pNGCType As String
        Dim pNGCDesc As String
        Dim pHold As String
        Dim pID As String


        ' The locals start empty so a case that skips a part stores an empty string rather than
        ' Nothing, for example Planet with no description or TychoStar with no ID.
        pID = ""
        pstrlName = ""
        pstrlDesc = ""
        lv_descript = ""
        pnewDescrip = ""
        pSign = ""
        pdegrees = 0
        pMinutes = 0
        pseconds = 0.0
        pNGCType = ""
        lclCalcs = New calculations
        Dim pNGC As New NGC
        pNGCDesc = ""

        Try

        ' pDr is read only inside the cases that need it. The Planet case and Case Else never
        ' touch it, so those two work whatever row is passed.
        Select Case pObject

            Case objectDescType.MyObject

                pID = pDr.Item("ID").ToString
                pRAStr = ""
                pDecStr = ""

                ' The MO prefix and the ID begin the text. Each column goes through ToString, so a
                ' null column shows as an empty value rather than failing.
                lv_descript = "MO " & pDr.Item("ID").ToString & ", Name: " & _
                                pDr.Item("name").ToString & _
                                ", Type: " & pDr.Item("type").ToString & _
                                ", Mag: " & pDr.Item("magnitude").ToString & _
                                ", Size: " & pDr.Item("size").ToString & _
                                ", Notes: " & pDr.Item("description").ToString

                ' Same text as above, except two CrLf pairs replace the ", " before Notes, so the
                ' notes start a new paragraph.
                pnewDescrip = "MO " & pDr.Item("ID").ToString & ", Name: " & _
                                pDr.Item("name").ToString & _
                                ", Type: " & pDr.Item("type").ToString & _
                                ", Mag: " & pDr.Item("magnitude").ToString & _
                                ", Size: " & pDr.Item("size").ToString & _
                                vbCrLf & vbCrLf & "Notes: " & pDr.Item("description").ToString

                ' The code reads pdegrees and pMinutes right after the call as the whole and
                ' minute parts. For parts 5 and 7 the text is "05:07"; pseconds is not used, so
                ' seconds are dropped rather than rounded.
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                ' The same three variables are reused for the Dec, so the RA string must be built
                ' before this call overwrites them. Every case below keeps that order.
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                If pdegrees < 0 Then
                    pSign = ""
                Else
                    pSign = "+"
                End If
                ' The sign is taken from pDec, as the degrees of a value between 0 and -1 are 0:
                ' -5.5 gives "-05:30" and -0.5 gives "-00:30".
                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("#00") & ":" & pMinutes.ToString("00")

            Case objectDescType.DoubleStar
                ' The star name is the ID even when it is empty; in that case the description
                ' falls back to the magnitudes alone.
                pID = pDr.Item("name").ToString
                'set up description

                If pDr.Item("name").ToString = "" Then
                    ' Convert.ToSingle throws on a null mag1, mag2 or separation, which sends the
                    ' call to the Catch. A value of 3.46 rounds to one decimal and shows as "3.5".
                    lv_descript = "Double Star Mag: " & _
                                    Math.Round(Convert.ToSingle(pDr.Item("mag1")), 1).ToString & _
                                    ", " & _
                                    Math.Round(Convert.ToSingle(pDr.Item("mag2")), 1).ToString
                Else
                    lv_descript = "Double Star: " & _
                                    pDr.Item("name").ToString & _
                                    ", Mag: " & _
                                    Math.Round(Convert.ToSingle(pDr.Item("mag1")), 1).ToString & _
                                    ", " & _
                                    Math.Round(Convert.ToSingle(pDr.Item("mag2")), 1).ToString
                End If


                ' Separation is appended after either branch, so unnamed and named double stars
                ' both end with it.
                lv_descript = lv_descript & ",  Separation: " & _
                               Math.Round(Convert.ToSingle(pDr.Item("separation")), 1).ToString

                ' Double stars have no notes, so both description forms hold the same text.
                pnewDescrip = lv_descript
                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("#00") & ":" & pMinutes.ToString("00")

            Case objectDescType.LX200Star 'a star in the lx200 catalog

                pID = pDr.Item("name").ToString

                ' A null align_yn makes Convert.ToInt32 throw into the Catch. Any value other than
                ' 1 is described as an ordinary star.
                pAlignStar = Convert.ToInt32(pDr.Item("align_yn"))
                If pAlignStar = 1 Then
                    lv_descript = "LX200 Align Star "
                Else
                    lv_descript = "LX200 Star "
                End If

                'does it have a name
                If pDr.Item("name").ToString = "" Then
                    lv_descript = lv_descript & "Mag: " & _
                            Math.Round(Convert.ToSingle(pDr.Item("mag")), 1).ToString
                Else
                    lv_descript = lv_descript & pDr.Item("name").ToString & _
                                   ",  Mag:" & Math.Round(Convert.ToSingle(pDr.Item("mag")), 1).ToString
                End If

                pnewDescrip = lv_descript
                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                If pDec < 0 Then
                    pSign = "-"
                Else
                    pSign = "+"
                End If
                ' The sign is taken from pDec, as the degrees of a value between 0 and -1 are 0.
                ' For example 7.25 gives "+07:15", -7.25 gives "-07:15" and -0.3 gives "-00:18".
                pDecStr = pSign & Math.Abs(pdegrees).ToString("00") & ":" & pMinutes.ToString("00")

            Case objectDescType.Caldwell 'a caldwell object

                pHold = ""
                ' The comments column, when it is not empty, goes before the notes with ". " as a
                ' separator. Comments "Bright" and notes "Large" read "Bright. Large".
                If pDr.Item("comments").ToString.Length > 0 Then pHold = pDr.Item("comments").ToString & ". "
                ' The ID is the bare number; only the description adds the "C" prefix.
                pID = pDr.Item("nbr").ToString
                lv_descript = "C" & pDr.Item("nbr").ToString & _
                                ", Type: " & pDr.Item("type").ToString & _
                                ", Mag: " & pDr.Item("magnitude").ToString & _
                                ", Size: " & pDr.Item("how_big").ToString & _
                                ", Notes: " & pHold & pDr.Item("notes").ToString

                pnewDescrip = "C" & pDr.Item("nbr").ToString & _
                                ", Type: " & pDr.Item("type").ToString & _
                                ", Mag: " & pDr.Item("magnitude").ToString & _
                                ", Size: " & pDr.Item("how_big").ToString & _
                                vbCrLf & vbCrLf & "Notes: " & pHold & pDr.Item("notes").ToString

                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                If pdegrees < 0 Then
                    pSign = ""
                Else
                    pSign = "+"
                End If
                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("#00") & ":" & pMinutes.ToString("00")

            Case objectDescType.Messier 'A messier object
                ' As for Caldwell, the ID holds the number without the "M" that the description
                ' adds.
                pID = pDr.Item("nbr").ToString
                lv_descript = "M" & pDr.Item("nbr").ToString & _
                                    ", Type: " & pDr.Item("type").ToString & _
                                    ", Mag: " & pDr.Item("magnitude").ToString & _
                                    ", Size: " & pDr.Item("how_big").ToString & _
                                    ", Notes: " & pDr.Item("notes").ToString

                pnewDescrip = "M" & pDr.Item("nbr").ToString & ", Type: " & _
                                  pDr.Item("type").ToString & _
                                    ", Mag: " & pDr.Item("magnitude").ToString & _
                                    ", Size: " & pDr.Item("how_big").ToString & _
                                    vbCrLf & vbCrLf & "Notes: " & pDr.Item("notes").ToString
                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("#00") & ":" & pMinutes.ToString("00")

            Case objectDescType.Herschel
                ' The herschelnbr value is used as given, with no prefix. This catalog reads the
                ' "mag" and "size" columns, where Messier and Caldwell read "magnitude" and
                ' "how_big".
                pID = pDr.Item("herschelnbr").ToString
                lv_descript = pDr.Item("herschelnbr").ToString & _
                                    ", NGC: " & pDr.Item("NGC").ToString & _
                                    ", Type: " & pDr.Item("type").ToString & _
                                    ", Mag: " & pDr.Item("mag").ToString & _
                                    ", Size: " & pDr.Item("size").ToString & _
                                    ", Notes: " & pDr.Item("notes").ToString

                pnewDescrip = pDr.Item("herschelnbr").ToString & _
                                    ", NGC: " & pDr.Item("NGC").ToString & _
                                    ", Type: " & pDr.Item("type").ToString & _
                                    ", Mag: " & pDr.Item("mag").ToString & _
                                    ", Size: " & pDr.Item("size").ToString & _
                                    vbCrLf & vbCrLf & "Notes: " & pDr.Item("notes").ToString
                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("#00") & ":" & pMinutes.ToString("00")

            Case objectDescType.NGC
                Dim pDiameter As Single

                ' The ID is the bare number. The description below is built up piece by piece, and
                ' each missing part is marked with "?".
                pID = pDr.Item("nbr").ToString

                lv_descript = "NGC" & pDr.Item("nbr").ToString

                'Do we have a type
                If pDr.Item("type").ToString <> "" Then 'There is type
                    lv_descript = lv_descript & ", Type: " & pDr.Item("type").ToString
                Else
                    ' An empty type shows as "? " with a trailing space, so it differs slightly
                    ' from the "?" used for diameter and magnitude.
                    lv_descript = lv_descript & ", Type: ? "
                End If

                ' A zero or blank diameter or magnitude is treated as unknown and shown as "?".
                ' Otherwise "#0.0" gives one decimal, for example 12.34 shows as "12.3".
                pDiameter = Convert.ToSingle(If(IsDBNull(pDr.Item("diameter")), 0, pDr.Item("diameter")))

                If pDiameter <> 0 Then
                    lv_descript = lv_descript & ", Diam: " & Convert.ToSingle(pDr.Item("diameter")).ToString("#0.0")
                Else
                    lv_descript = lv_descript & ", Diam: ?"
                End If

                ' A negative magnitude is nonzero and so is shown; only exactly zero or null
                ' counts as unknown.
                If Convert.ToSingle(If(IsDBNull(pDr.Item("magnitude")), 0, pDr.Item("magnitude"))) <> 0 Then
                    lv_descript = lv_descript & ", Mag: " & Convert.ToSingle(pDr.Item("magnitude")).ToString("#0.0")
                Else
                    lv_descript = lv_descript & ", Mag: ?"
                End If

                ' The type code and the description column are passed to GetNGCDecodes. The text
                ' left in pNGCDesc becomes the notes of both forms, and the raw description column
                ' itself is not shown.
                pNGC.GetNGCDecodes(pDr.Item("type").ToString, pNGCType, _
                    pDr.Item("description").ToString, pNGCDesc)

                ' The line-break form is taken before ",  Notes: " is appended, so both forms
                ' share the type, diameter and magnitude text.
                pnewDescrip = lv_descript & vbCrLf & vbCrLf & "Notes: " & pNGCDesc

                lv_descript = lv_descript & ",  Notes: " & pNGCDesc

                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                If pDec < 0 Then
                    pSign = "-"
                Else
                    pSign = "+"
                End If
                pDecStr = pSign & Math.Abs(pdegrees).ToString("00") & ":" & pMinutes.ToString("00")

            ' Planets carry no catalog text here: the description, the line-break form and the ID
            ' stay empty, and only the coordinates are set.
            Case objectDescType.Planet
                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                If pDec < 0 Then
                    pSign = "-"
                Else
                    pSign = "+"
                End If
                pDecStr = pSign & Math.Abs(pdegrees).ToString("00") & ":" & pMinutes.ToString("00")

            Case objectDescType.BrightStar
                'does it have a name
                pID = pDr.Item("common_name").ToString

                ' With a common name, both it and the Bayer name are shown. Without one, the Bayer
                ' name stands in as the star name and is not repeated.
                If pDr.Item("common_name").ToString <> "" Then 'There is a name
                    pstrlName = "Star Name: " & pDr.Item("common_name").ToString
                    pstrlName = pstrlName & ", Bayer Name: " & pDr.Item("bayer_name").ToString
                Else 'No Name
                    pstrlName = "Star Name: " & pDr.Item("bayer_name").ToString
                End If
                'create the description
                pstrlDesc = pstrlName & ", Vis. Mag: " & pDr.Item("vis_mag").ToString & _
                            ", Abs. Mag: " & pDr.Item("abs_mag").ToString & _
                            ", Dist: " & pDr.Item("dist_ly").ToString & "ly"

                lv_descript = pstrlDesc

                pnewDescrip = pstrlDesc

                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("00") & ":" & pMinutes.ToString("00")

            Case objectDescType.TychoStar

                ' lv_descript is still empty here, so the append just gives the Tycho text. No ID
                ' column is read, so the ID stays empty.
                lv_descript = lv_descript & "Tycho-2 Star, Vis. Mag: " & pDr.Item("VT").ToString

                pnewDescrip = lv_descript
                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("00") & ":" & pMinutes.ToString("00")


            Case objectDescType.VarStar

                pID = pDr.Item("name").ToString

                'set up description
                If pDr.Item("name").ToString = "" Then
                    ' Magnitudes go through ToString first, so a null column becomes an empty
                    ' string and Convert.ToSingle throws a FormatException into the Catch. The
                    ' range runs from max_mag to min_mag, for example "6.2 to 7.9".
                    lv_descript = "GCVS Star mag: " & _
                                    Math.Round(Convert.ToSingle(pDr.Item("max_mag").ToString), 1).ToString & _
                                  " to " & Math.Round(Convert.ToSingle(pDr.Item("min_mag").ToString), 1).ToString
                Else
                    lv_descript = "GCVS Star: " & pDr.Item("name").ToString & _
                                ", Mag: " & Math.Round(Convert.ToSingle(pDr.Item("max_mag").ToString), 1).ToString & _
                                " to " & Math.Round(Convert.ToSingle(pDr.Item("min_mag").ToString), 1).ToString
                End If

                pnewDescrip = lv_descript

                'convert coordinates to a string value
                lclCalcs.decimalToHMS(pRA, pdegrees, pMinutes, pseconds)
                pRAStr = pdegrees.ToString("00") & ":" & pMinutes.ToString("00")
                lclCalcs.decimalToHMS(pDec, pdegrees, pMinutes, pseconds)

                pDecStr = If(pDec < 0, "-", "") & Math.Abs(pdegrees).ToString("00") & ":" & pMinutes.ToString("00")

            Case Else
                ' Reached for NoObject and for any value outside the enum. RA and Dec show "?",
                ' and pRA, pDec and pDr are ignored.
                pID = ""
                lv_descript = "No description available"
                pnewDescrip = "No description available"

                pRAStr = "?"
                pDecStr = "?"

        End Select

        ' All five fields are set together here, after the Select, so a caller never sees the text
        ' of one object with the coordinates of another.
        _ID = pID
        _description = lv_descript
        _descriptionWithNotesBreak = pnewDescrip
        _ra = pRAStr
        _dec = pDecStr

        Catch ex As Exception
            ' On any exception, every field is cleared to an empty string so the properties no
            ' longer hold the previous object's values. The message box then shows the error with
            ' this method's name.
            _ID = ""
            _descriptionWithNotesBreak = ""
            _description = ""
            _ra = ""
            _dec = ""
            MsgBox(ex.Message & vbCrLf & "In Sub: " & Reflection.MethodBase.GetCurrentMethod.Name)
        End Try


    End Sub

End Class
