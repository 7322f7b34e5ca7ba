''' <summary>
''' Renders star-chart symbols. Each catalogue object is drawn as a small bitmap centred on a given
''' pixel position, onto the shared Graphics exposed by frmConstellations.bmpChartGraphics, which
''' must exist before any draw call. drawSkyObject turns a catalogue type code (and, for NGC and
''' Herschel entries, a subtype) into a call to drawStar, drawDoubleStar, drawVariableStar or the
''' private drawDeepSky. The star methods then pick a bitmap from an integer magnitude. All symbol
''' bitmaps are loaded from the project resources and held in fields. The constructor makes their
''' black surrounds transparent and reads the chart colours from My.Settings. setBlackOnWhiteColours
''' and setDefaultColours later replace both the colours and the whole bitmap set, so every draw
''' after either call uses the new bitmaps.
''' </summary>
Public Class drawConstObject

    ''' <summary>
    ''' There is one symbol per magnitude step from 0 to 7. drawStar maps brighter magnitudes to
    ''' Mag0 and fainter ones, including NO_MAG, to Mag7. Each New Bitmap is a separate copy of the
    ''' resource image, so the pixel edits made later by the constructor and the colour-scheme
    ''' methods change only these copies.
    ''' </summary>
    Private starBmpMag0 As New Bitmap(My.Resources.StarMag0)
    Private starBmpMag1 As New Bitmap(My.Resources.starMag1)
    Private starBmpMag2 As New Bitmap(My.Resources.starMag2)
    Private starBmpMag3 As New Bitmap(My.Resources.starMag3)
    Private starBmpMag4 As New Bitmap(My.Resources.starMag4)
    Private starBmpMag5 As New Bitmap(My.Resources.starMag5)
    Private starBmpMag6 As New Bitmap(My.Resources.starMag6)
    Private starBmpMag7 As New Bitmap(My.Resources.starMag7)

    ''' <summary>
    ''' Deep-sky and marker symbols, chosen by drawDeepSky through a deepSkyDrawType value.
    ''' </summary>
    Private openClusterbmp As New Bitmap(My.Resources.openCluster)
    Private globClusterbmp As New Bitmap(My.Resources.globularCluster)
    Private planetaryNebBmp As New Bitmap(My.Resources.planetaryNeb)
    Private diffuseNebBmp As New Bitmap(My.Resources.diffuseNeb)
    Private emissionNebBmp As New Bitmap(My.Resources.emision_neb)
    Private galaxyBmp As New Bitmap(My.Resources.galaxy)
    Private planetBmp As New Bitmap(My.Resources.planet)
    Private lx200StarBmp As New Bitmap(My.Resources.lx200Star)
    Private ngcObjectBmp As New Bitmap(My.Resources.ngcObject)

    ''' <summary>
    ''' Variable and double star symbols in two sizes. drawVariableStar and drawDoubleStar use the
    ''' LT3 pair for magnitudes -2 to 3 and the GT3 pair for every other magnitude.
    ''' </summary>
    Private variableGT3Bmp As New Bitmap(My.Resources.variableGT3)
    Private variableLT3Bmp As New Bitmap(My.Resources.VariableLT3)
    Private doubleGT3Bmp As New Bitmap(My.Resources.doubleGT3)
    Private doublelT3Bmp As New Bitmap(My.Resources.doubleLT3)


    ''' <summary>
    ''' Default for drawSkyObject's pMag. Because -99 matches no explicit magnitude case, a star
    ''' drawn without a magnitude gets the Mag7 symbol, and a double or variable star gets the GT3
    ''' symbol.
    ''' </summary>
    Public Const NO_MAG As Integer = -99
    Private Const TEXT_OFF As Integer = 10

    ''' <summary>
    ''' Chart colours are public fields. They start from My.Settings in New and are overwritten with
    ''' fixed values by setBlackOnWhiteColours and setDefaultColours, neither of which writes them
    ''' back to the settings.
    ''' </summary>
    Public chartBackColour As Color
    Public chartConstBorderColour As Color
    Public chartConstShapeColour As Color
    Public chartObjectTextColour As Color
    Public chartRADecLineColour As Color
    ''' <summary>
    ''' True only after setBlackOnWhiteColours, until setDefaultColours is called.
    ''' </summary>
    Private chartBlackAndWhite As Boolean


    ''' <summary>
    ''' Prepares the bitmaps for the default dark chart: every bitmap's opaque black pixels become
    ''' transparent, so only the symbol itself is painted over whatever the chart already shows.
    ''' Colours come from the saved settings, so they may differ from the fixed values
    ''' setDefaultColours uses.
    ''' </summary>
    Public Sub New()
        chartBlackAndWhite = False

        ' Make black background transprent for bitmaps
        starBmpMag0.MakeTransparent(Color.Black)
        starBmpMag1.MakeTransparent(Color.Black)
        starBmpMag2.MakeTransparent(Color.Black)
        starBmpMag3.MakeTransparent(Color.Black)
        starBmpMag4.MakeTransparent(Color.Black)
        starBmpMag5.MakeTransparent(Color.Black)
        starBmpMag6.MakeTransparent(Color.Black)
        starBmpMag7.MakeTransparent(Color.Black)

        openClusterbmp.MakeTransparent(Color.Black)
        globClusterbmp.MakeTransparent(Color.Black)
        planetaryNebBmp.MakeTransparent(Color.Black)
        diffuseNebBmp.MakeTransparent(Color.Black)
        emissionNebBmp.MakeTransparent(Color.Black)
        galaxyBmp.MakeTransparent(Color.Black)
        planetBmp.MakeTransparent(Color.Black)
        lx200StarBmp.MakeTransparent(Color.Black)
        ngcObjectBmp.MakeTransparent(Color.Black)

        variableGT3Bmp.MakeTransparent(Color.Black)
        variableLT3Bmp.MakeTransparent(Color.Black)
        doubleGT3Bmp.MakeTransparent(Color.Black)
        doublelT3Bmp.MakeTransparent(Color.Black)

        ' Get colours drom setting file
        Me.chartBackColour = My.Settings.chartBackColour
        Me.chartConstBorderColour = My.Settings.chartConstBorderColour
        Me.chartConstShapeColour = My.Settings.chartConstShapeColour
        Me.chartObjectTextColour = My.Settings.chartObjectTextColour
        Me.chartRADecLineColour = My.Settings.chartRADecLineColour

    End Sub


    ''' <summary>
    ''' Draws a star symbol centred on (pX, pY), choosing the bitmap by magnitude. Magnitudes -2, -1
    ''' and 0 share Mag0, 1 to 7 each use their own bitmap, and 8, 9, 10 and any other value fall
    ''' back to Mag7.
    ''' </summary>
    Sub drawStar(ByVal pMag As Integer, ByVal pX As Integer, ByVal pY As Integer, Optional ByVal pSpecColour As String = "")

        Dim xOff As Integer
        Dim yOff As Integer

        Select Case pMag

            Case -2
                ' Subtracting half the width and height moves the top-left corner so the bitmap's
                ' centre lands on the point. Width / 2 is a Double, and Convert.ToInt32 rounds
                ' halves to even. A 9-pixel bitmap at pX 100 gives 4.5 → 4 and is drawn from x 96,
                ' while an 11-pixel one gives 5.5 → 6 and is drawn from x 94.
                xOff = Convert.ToInt32(starBmpMag0.Width / 2)
                yOff = Convert.ToInt32(starBmpMag0.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag0, pX - xOff, pY - yOff)

            Case -1
                xOff = Convert.ToInt32(starBmpMag0.Width / 2)
                yOff = Convert.ToInt32(starBmpMag0.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag0, pX - xOff, pY - yOff)
            Case 0
                xOff = Convert.ToInt32(starBmpMag0.Width / 2)
                yOff = Convert.ToInt32(starBmpMag0.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag0, pX - xOff, pY - yOff)

            Case 1
                xOff = Convert.ToInt32(starBmpMag1.Width / 2)
                yOff = Convert.ToInt32(starBmpMag1.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag1, pX - xOff, pY - yOff)
            Case 2
                xOff = Convert.ToInt32(starBmpMag2.Width / 2)
                yOff = Convert.ToInt32(starBmpMag2.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag2, pX - xOff, pY - yOff)
            Case 3
                xOff = Convert.ToInt32(starBmpMag3.Width / 2)
                yOff = Convert.ToInt32(starBmpMag3.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag3, pX - xOff, pY - yOff)
            Case 4
                xOff = Convert.ToInt32(starBmpMag4.Width / 2)
                yOff = Convert.ToInt32(starBmpMag4.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag4, pX - xOff, pY - yOff)
            Case 5
                xOff = Convert.ToInt32(starBmpMag5.Width / 2)
                yOff = Convert.ToInt32(starBmpMag5.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag5, pX - xOff, pY - yOff)
            Case 6
                xOff = Convert.ToInt32(starBmpMag6.Width / 2)
                yOff = Convert.ToInt32(starBmpMag6.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag6, pX - xOff, pY - yOff)
            Case 7
                xOff = Convert.ToInt32(starBmpMag7.Width / 2)
                yOff = Convert.ToInt32(starBmpMag7.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag7, pX - xOff, pY - yOff)
            Case 8
                xOff = Convert.ToInt32(starBmpMag7.Width / 2)
                yOff = Convert.ToInt32(starBmpMag7.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag7, pX - xOff, pY - yOff)

            Case 9
                xOff = Convert.ToInt32(starBmpMag7.Width / 2)
                yOff = Convert.ToInt32(starBmpMag7.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag7, pX - xOff, pY - yOff)
            Case 10
                xOff = Convert.ToInt32(starBmpMag7.Width / 2)
                yOff = Convert.ToInt32(starBmpMag7.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag7, pX - xOff, pY - yOff)
            ' Magnitudes below -2, including NO_MAG (-99), land here and get the faintest symbol
            ' rather than the brightest.
            Case Else
                xOff = Convert.ToInt32(starBmpMag7.Width / 2)
                yOff = Convert.ToInt32(starBmpMag7.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(starBmpMag7, pX - xOff, pY - yOff)
        End Select

    End Sub

    ''' <summary>
    ''' Draws a double or multiple star symbol centred on (pX, pY). The bitmap depends only on
    ''' whether the magnitude lies in -2 to 3.
    ''' </summary>
    Sub drawDoubleStar(ByVal pMag As Integer, ByVal pX As Integer, ByVal pY As Integer, Optional ByVal pSpecColour As String = "")
        Dim xOff As Integer
        Dim yOff As Integer

        Select Case pMag

            ' The range -2 To 3 is inclusive at both ends, so magnitude 3 still gets the LT3
            ' bitmap while 4 gets GT3.
            Case -2 To 3
                xOff = Convert.ToInt32(doublelT3Bmp.Width / 2)
                yOff = Convert.ToInt32(doublelT3Bmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(doublelT3Bmp, pX - xOff, pY - yOff)

            ' Every other magnitude, including values below -2 and NO_MAG, uses the GT3 bitmap.
            Case Else
                xOff = Convert.ToInt32(doubleGT3Bmp.Width / 2)
                yOff = Convert.ToInt32(doubleGT3Bmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(doubleGT3Bmp, pX - xOff, pY - yOff)
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same selection rule and centring as drawDoubleStar, with the variable-star bitmaps.
    ''' </summary>
    Sub drawVariableStar(ByVal pMag As Integer, ByVal pX As Integer, ByVal pY As Integer, Optional ByVal pSpecColour As String = "")

        Dim xOff As Integer
        Dim yOff As Integer

        Select Case pMag
            Case -2 To 3
                xOff = Convert.ToInt32(variableLT3Bmp.Width / 2)
                yOff = Convert.ToInt32(variableLT3Bmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(variableLT3Bmp, pX - xOff, pY - yOff)

            Case Else
                xOff = Convert.ToInt32(variableGT3Bmp.Width / 2)
                yOff = Convert.ToInt32(variableGT3Bmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(variableGT3Bmp, pX - xOff, pY - yOff)
        End Select

    End Sub

    ''' <summary>
    ''' Entry point for plotting a catalogue object. pType selects the symbol family, pMag is passed
    ''' only to the star methods, and pNGCSubType is read only for HERSCHEL and NGC types. pMag is
    ''' ByRef, but no branch assigns it, so the caller's variable is left unchanged.
    ''' </summary>
    Sub drawSkyObject(ByVal pType As String, _
                     ByVal px As Integer, ByVal py As Integer, Optional ByRef pMag As Integer = NO_MAG, _
                      Optional ByVal pNGCSubType As String = "", Optional ByVal pSpectralType As String = "")

        ' Select Case stops at the first Case whose list contains pType, so a code listed twice is
        ' handled by the earlier Case. "SN" is therefore drawn as a star and "BN" as a diffuse
        ' nebula; neither ever reaches its later list.
        Select Case pType
            Case "PLA", "PL", "PLANET"
                drawDeepSky(deepSkyDrawType.planet, px, py)
            Case "LXS"
                drawDeepSky(deepSkyDrawType.lx200Star, px, py)

                ' These are drawn as stars - if pMag is not specified in the call, it ensure is set to above maximum
            Case "BS", "RS", "SN", "Car", "CAR", "Q", "RS"
                drawStar(pMag, px, py)
            ' "BSC" follows the same star path; called without pMag, it is drawn with the Mag7
            ' symbol.
            Case "BSC"
                drawStar(pMag, px, py)

            Case "DS", "TS", "QS", "MS", "CDB", "DBL", "MUL"
                drawDoubleStar(pMag, px, py)

            Case "VS"
                drawVariableStar(pMag, px, py)
            ' Guide-star codes reuse the lx200Star marker.
            Case "GUI", "GUIDE"
                drawDeepSky(deepSkyDrawType.lx200Star, px, py)

            Case "SN", "DN", "E/R", "RN", "SNR"
                drawDeepSky(deepSkyDrawType.diffuseNeb, px, py)
            Case "BN"
                drawDeepSky(deepSkyDrawType.diffuseNeb, px, py)

            Case "EM", "EN"
                drawDeepSky(deepSkyDrawType.emissionNeb, px, py)

            ' Every galaxy code, whatever its suffix, shares the single galaxy bitmap.
            Case "G", "G-E", "G-E", "G-I", "G-L", "G-S", "GAL", "SG", "IG", "EG"
                drawDeepSky(deepSkyDrawType.galaxy, px, py)
            Case "GC" ' Globular Cluster
                drawDeepSky(deepSkyDrawType.globClutser, px, py)

            Case "OC"
                drawDeepSky(deepSkyDrawType.openCluster, px, py)

            Case "PN", "PN?", "BN", "DF"
                drawDeepSky(deepSkyDrawType.planetNeb, px, py)

            ' For HERSCHEL entries the symbol comes from the five-letter subtype. Any subtype not
            ' listed, including an empty string, is drawn as a galaxy.
            Case "HERSCHEL"
                Select Case pNGCSubType
                    Case "BRTNB" : drawDeepSky(deepSkyDrawType.diffuseNeb, px, py)
                    Case "CL+NB" : drawDeepSky(deepSkyDrawType.openCluster, px, py)
                    Case "OPNCL" : drawDeepSky(deepSkyDrawType.openCluster, px, py)
                    Case "GLOCL" : drawDeepSky(deepSkyDrawType.globClutser, px, py)
                    Case "PLNNB" : drawDeepSky(deepSkyDrawType.planetNeb, px, py)
                    Case Else : drawDeepSky(deepSkyDrawType.galaxy, px, py)
                End Select

            Case "NGC"

                ' An NGC entry with an empty subtype gets the generic NGC marker; a non-empty
                ' subtype is mapped to a star or deep-sky symbol below.
                If pNGCSubType <> "" Then
                    Select Case pNGCSubType
                        Case "-"
                            ' Two objects at the same location, nothing drawn
                        Case "*" : drawStar(8, px, py, "")
                        ' Star-like and uncertain subtypes are drawn at magnitude 8, which
                        ' drawStar renders with the Mag7 bitmap. They always show as faint stars
                        ' whatever the object's own magnitude.
                        Case "***" : drawStar(8, px, py)

                        Case "*?" : drawStar(8, px, py, "")
                        Case "?" : drawStar(8, px, py, "")
                        Case "AST" : drawStar(8, px, py, "")
                        Case "C+N" : drawStar(8, px, py, "")
                        Case "D*" : drawStar(8, px, py, "")
                        Case "D*?" : drawStar(8, px, py, "")

                        Case "GB"
                            drawDeepSky(deepSkyDrawType.globClutser, px, py)

                        Case "GX"
                            drawDeepSky(deepSkyDrawType.galaxy, px, py)
                        ' "KT" and "PD" have empty Case bodies, so, like "-", they draw nothing
                        ' and are not caught by Case Else.
                        Case "KT"
                        Case "NB" : drawDeepSky(deepSkyDrawType.diffuseNeb, px, py)
                        Case "OC"
                            drawDeepSky(deepSkyDrawType.openCluster, px, py)
                        Case "PD"
                        Case "PL" : drawDeepSky(deepSkyDrawType.planetNeb, px, py)
                        ' Any other non-empty NGC subtype is drawn as a faint star rather than
                        ' reported.
                        Case Else : drawStar(8, px, py)
                    End Select
                Else
                    drawDeepSky(deepSkyDrawType.ngcObject, px, py)
                End If

            Case Else
                ' An unknown top-level code draws nothing and opens a modal message box. Each such
                ' code blocks until its box is dismissed.
                MsgBox("Inavlid object type of (" & pType & ") passed to DrawObject")
        End Select

    End Sub

    ''' <summary>
    ''' Symbol kinds for drawDeepSky, numbered from 0 in declaration order, so openCluster is 0 and
    ''' ngcObject is 8.
    ''' </summary>
    Public Enum deepSkyDrawType
        openCluster = 0
        globClutser
        planetNeb
        diffuseNeb
        emissionNeb
        galaxy
        planet
        lx200Star
        ngcObject
    End Enum

    ''' <summary>
    ''' Draws the bitmap for pType centred on (pX, pY), using the same half-size offset and rounding
    ''' as drawStar.
    ''' </summary>
    Private Sub drawDeepSky(ByVal pType As deepSkyDrawType, ByVal pX As Integer, ByVal pY As Integer)
        Dim xOffset As Integer
        Dim yOffset As Integer
        Select Case pType
            Case deepSkyDrawType.diffuseNeb
                xOffset = Convert.ToInt32(diffuseNebBmp.Width / 2)
                yOffset = Convert.ToInt32(diffuseNebBmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(diffuseNebBmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.emissionNeb
                xOffset = Convert.ToInt32(emissionNebBmp.Width / 2)
                yOffset = Convert.ToInt32(emissionNebBmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(emissionNebBmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.galaxy
                xOffset = Convert.ToInt32(galaxyBmp.Width / 2)
                yOffset = Convert.ToInt32(galaxyBmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(galaxyBmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.globClutser
                xOffset = Convert.ToInt32(globClusterbmp.Width / 2)
                yOffset = Convert.ToInt32(globClusterbmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(globClusterbmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.openCluster
                xOffset = Convert.ToInt32(openClusterbmp.Width / 2)
                yOffset = Convert.ToInt32(openClusterbmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(openClusterbmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.planetNeb
                xOffset = Convert.ToInt32(planetaryNebBmp.Width / 2)
                yOffset = Convert.ToInt32(planetaryNebBmp.Height / 2)

                frmConstellations.bmpChartGraphics.DrawImage(planetaryNebBmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.planet
                xOffset = Convert.ToInt32(planetBmp.Width / 2)
                yOffset = Convert.ToInt32(planetBmp.Height / 2)

                frmConstellations.bmpChartGraphics.DrawImage(planetBmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.lx200Star
                xOffset = Convert.ToInt32(lx200StarBmp.Width / 2)
                yOffset = Convert.ToInt32(lx200StarBmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(lx200StarBmp, pX - xOffset, pY - yOffset)
            Case deepSkyDrawType.ngcObject
                xOffset = Convert.ToInt32(ngcObjectBmp.Width / 2)
                yOffset = Convert.ToInt32(ngcObjectBmp.Height / 2)
                frmConstellations.bmpChartGraphics.DrawImage(ngcObjectBmp, pX - xOffset, pY - yOffset)
            ' Reached only when an integer outside 0 to 8 is cast to deepSkyDrawType; nothing is
            ' drawn.
            Case Else
                MsgBox("Invalid type sent to drawDeepSky")
        End Select
    End Sub

    ''' <summary>
    ''' Switches to a print-style scheme with a white background and black lines and text. The
    ''' current bitmaps are disposed and reloaded from resources, then their black and white pixels
    ''' are swapped. No MakeTransparent follows, so each symbol's former black surround becomes
    ''' opaque white, the same colour as the new background.
    ''' </summary>
    Public Sub setBlackOnWhiteColours()
        Try
            chartBlackAndWhite = True
            chartBackColour = Color.White
            chartConstBorderColour = Color.Black
            chartConstShapeColour = Color.Black
            chartObjectTextColour = Color.Black
            chartRADecLineColour = Color.Black

            ' Delete bitmaps and read them agin so bitmaps are from resource file
            starBmpMag0.Dispose()
            starBmpMag1.Dispose()
            starBmpMag2.Dispose()
            starBmpMag3.Dispose()
            starBmpMag4.Dispose()
            starBmpMag5.Dispose()
            starBmpMag6.Dispose()
            starBmpMag7.Dispose()

            openClusterbmp.Dispose()
            globClusterbmp.Dispose()
            planetaryNebBmp.Dispose()
            diffuseNebBmp.Dispose()
            emissionNebBmp.Dispose()
            galaxyBmp.Dispose()
            planetBmp.Dispose()
            lx200StarBmp.Dispose()
            ngcObjectBmp.Dispose()

            variableGT3Bmp.Dispose()
            variableLT3Bmp.Dispose()
            doubleGT3Bmp.Dispose()
            doublelT3Bmp.Dispose()

            ' Fresh copies are needed before flipping. Pixels made transparent by MakeTransparent
            ' are no longer opaque black and would not be flipped, and flipping a set flipped by
            ' an earlier call would swap the colours back.
            starBmpMag0 = New Bitmap(My.Resources.StarMag0)
            starBmpMag1 = New Bitmap(My.Resources.starMag1)
            starBmpMag2 = New Bitmap(My.Resources.starMag2)
            starBmpMag3 = New Bitmap(My.Resources.starMag3)
            starBmpMag4 = New Bitmap(My.Resources.starMag4)
            starBmpMag5 = New Bitmap(My.Resources.starMag5)
            starBmpMag6 = New Bitmap(My.Resources.starMag6)
            starBmpMag7 = New Bitmap(My.Resources.starMag7)

            openClusterbmp = New Bitmap(My.Resources.openCluster)
            globClusterbmp = New Bitmap(My.Resources.globularCluster)
            planetaryNebBmp = New Bitmap(My.Resources.planetaryNeb)
            diffuseNebBmp = New Bitmap(My.Resources.diffuseNeb)
            emissionNebBmp = New Bitmap(My.Resources.emision_neb)
            galaxyBmp = New Bitmap(My.Resources.galaxy)
            planetBmp = New Bitmap(My.Resources.planet)
            lx200StarBmp = New Bitmap(My.Resources.lx200Star)
            ngcObjectBmp = New Bitmap(My.Resources.ngcObject)

            variableGT3Bmp = New Bitmap(My.Resources.variableGT3)
            variableLT3Bmp = New Bitmap(My.Resources.VariableLT3)
            doubleGT3Bmp = New Bitmap(My.Resources.doubleGT3)
            doublelT3Bmp = New Bitmap(My.Resources.doubleLT3)

            ' The flip runs only after every field has been reassigned, so each call receives a
            ' newly loaded bitmap rather than a disposed one.
            flipBlackWhitePixels(starBmpMag0)
            flipBlackWhitePixels(starBmpMag1)
            flipBlackWhitePixels(starBmpMag2)
            flipBlackWhitePixels(starBmpMag3)
            flipBlackWhitePixels(starBmpMag4)
            flipBlackWhitePixels(starBmpMag5)
            flipBlackWhitePixels(starBmpMag6)
            flipBlackWhitePixels(starBmpMag7)

            flipBlackWhitePixels(openClusterbmp)
            flipBlackWhitePixels(globClusterbmp)
            flipBlackWhitePixels(planetaryNebBmp)
            flipBlackWhitePixels(diffuseNebBmp)
            flipBlackWhitePixels(emissionNebBmp)
            flipBlackWhitePixels(galaxyBmp)
            flipBlackWhitePixels(planetBmp)
            flipBlackWhitePixels(lx200StarBmp)
            flipBlackWhitePixels(ngcObjectBmp)

            flipBlackWhitePixels(variableGT3Bmp)
            flipBlackWhitePixels(variableLT3Bmp)
            flipBlackWhitePixels(doubleGT3Bmp)
            flipBlackWhitePixels(doublelT3Bmp)

        Catch ex As Exception
            ' A failure is only reported. The colours and flag set at the top of the Try stay
            ' changed even if the bitmap reload stops partway.
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod().Name)
        End Try

    End Sub

    ''' <summary>
    ''' Restores a fixed light-on-dark scheme: black background, yellow borders and text, white
    ''' shapes and lines. These are constants, not the values read from My.Settings in New.
    ''' Reloading the bitmaps undoes any black/white swap made by setBlackOnWhiteColours.
    ''' </summary>
    Public Sub setDefaultColours()
        Try
            chartBlackAndWhite = False
            chartBackColour = Color.Black
            chartConstBorderColour = Color.Yellow
            chartConstShapeColour = Color.White
            chartObjectTextColour = Color.Yellow
            chartRADecLineColour = Color.White

            ' Delete bitmaps and read them agin so bitmaps are from resource file
            starBmpMag0.Dispose()
            starBmpMag1.Dispose()
            starBmpMag2.Dispose()
            starBmpMag3.Dispose()
            starBmpMag4.Dispose()
            starBmpMag5.Dispose()
            starBmpMag6.Dispose()
            starBmpMag7.Dispose()

            openClusterbmp.Dispose()
            globClusterbmp.Dispose()
            planetaryNebBmp.Dispose()
            diffuseNebBmp.Dispose()
            emissionNebBmp.Dispose()
            galaxyBmp.Dispose()
            planetBmp.Dispose()
            lx200StarBmp.Dispose()
            ngcObjectBmp.Dispose()

            variableGT3Bmp.Dispose()
            variableLT3Bmp.Dispose()
            doubleGT3Bmp.Dispose()
            doublelT3Bmp.Dispose()

            ' Each New Bitmap copies the unmodified resource image, so no earlier flip or
            ' transparency carries over.
            starBmpMag0 = New Bitmap(My.Resources.StarMag0)
            starBmpMag1 = New Bitmap(My.Resources.starMag1)
            starBmpMag2 = New Bitmap(My.Resources.starMag2)
            starBmpMag3 = New Bitmap(My.Resources.starMag3)
            starBmpMag4 = New Bitmap(My.Resources.starMag4)
            starBmpMag5 = New Bitmap(My.Resources.starMag5)
            starBmpMag6 = New Bitmap(My.Resources.starMag6)
            starBmpMag7 = New Bitmap(My.Resources.starMag7)

            openClusterbmp = New Bitmap(My.Resources.openCluster)
            globClusterbmp = New Bitmap(My.Resources.globularCluster)
            planetaryNebBmp = New Bitmap(My.Resources.planetaryNeb)
            diffuseNebBmp = New Bitmap(My.Resources.diffuseNeb)
            emissionNebBmp = New Bitmap(My.Resources.emision_neb)
            galaxyBmp = New Bitmap(My.Resources.galaxy)
            planetBmp = New Bitmap(My.Resources.planet)
            lx200StarBmp = New Bitmap(My.Resources.lx200Star)
            ngcObjectBmp = New Bitmap(My.Resources.ngcObject)

            variableGT3Bmp = New Bitmap(My.Resources.variableGT3)
            variableLT3Bmp = New Bitmap(My.Resources.VariableLT3)
            doubleGT3Bmp = New Bitmap(My.Resources.doubleGT3)
            doublelT3Bmp = New Bitmap(My.Resources.doubleLT3)

            ' As in New, the black around each symbol is made transparent again.
            For Each bmp As Bitmap In {starBmpMag0, starBmpMag1, starBmpMag2, starBmpMag3, starBmpMag4, starBmpMag5, starBmpMag6, starBmpMag7,
                                       openClusterbmp, globClusterbmp, planetaryNebBmp, diffuseNebBmp, emissionNebBmp, galaxyBmp, planetBmp, lx200StarBmp, ngcObjectBmp,
                                       variableGT3Bmp, variableLT3Bmp, doubleGT3Bmp, doublelT3Bmp}
                ' MakeTransparent must follow the reload, because the fresh copies still have
                ' opaque black surrounds.
                bmp.MakeTransparent(Color.Black)
            Next

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps opaque black and opaque white pixels in place and leaves grey, coloured or partly
    ''' transparent pixels untouched. For example, ARGB (255,0,0,0) becomes white, (255,255,255,255)
    ''' becomes black, and (255,128,128,128) is unchanged. The bitmap's pixels are edited, not
    ''' replaced, so the caller's field still refers to the same object.
    ''' </summary>
    Private Sub flipBlackWhitePixels(ByRef pBmp As Bitmap)
        Dim pixelColour As Color
        Dim i As Integer
        Dim j As Integer
        Try
            For i = 0 To pBmp.Width - 1
                For j = 0 To pBmp.Height - 1
                    pixelColour = pBmp.GetPixel(i, j)
                    ' The test compares the full ARGB value, including alpha. A black pixel with
                    ' alpha below 255, such as one already made transparent, is not flipped.
                    If pixelColour = System.Drawing.Color.FromArgb(255, 0, 0, 0) Then
                        pBmp.SetPixel(i, j, Color.White)
                    Else
                        If pixelColour = System.Drawing.Color.FromArgb(255, 255, 255, 255) Then
                            pBmp.SetPixel(i, j, Color.Black)
                        End If
                    End If
                Next
            Next i
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod().Name)
        End Try
    End Sub

End Class
