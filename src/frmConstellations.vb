Imports System.Drawing.Graphics
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Resources
Imports VALRILINGraphics.drawGraphics
Imports System.Drawing.Drawing2D
Imports System.Security
Imports System.Data.SqlClient
Imports System.Net.Dns
Imports System.Net.Sockets.SocketOptionLevel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConstellations
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public bmpChart As Bitmap                    ' Fundamental chart to be drawn
    Public bmpChartGraphics As Graphics          ' Graphics to be plotted
    Dim bmpZoomBox As Drawing.Bitmap             ' copy of the chart with the zoom box drawn on it
    Dim drg As New drawGraphics                  ' dll graphics for plotting background chart
    Dim dco As New drawConstObject               ' dll constellation routines
    Dim img As New VALRILINImage.VALRILINImage

    ' ArrayList for all the objects we will handle
    Public lstConstellations As ArrayList
    ''' <summary>
    ''' ArrayList stores items as Object, so every read needs a cast back to the item type. A wrong
    ''' item type added here fails only when it is read and cast.
    ''' </summary>
    Public lstBrightestStars As ArrayList        ' Brightest stars list (using HYG catalogue)
    Public lstTychoStars As ArrayList            ' Tycho2 stars list
    Public lstNGC As ArrayList                   ' Add NGC objects to arraylist
    Public lstNGCTypes As ArrayList              ' NGC object types
    Public lstNGCDescriptions As ArrayList       ' NGC object descriptions
    Public lstMessier As ArrayList
    Public lstCaldwell As ArrayList
    Public lstHerschel As ArrayList
    Public lstMyObjects As ArrayList
    Public lstConstBoundaryPoints As ArrayList   ' list of points used to draw the constellation
    Public lstConstShapes As ArrayList           ' list of constellation lines 
    Public lstBestDoubleStars As ArrayList       ' list of best double stars
    Public lstGCVSStars As ArrayList             ' list of GCVS stars
    Public lstLX200Stars As ArrayList            ' list of LX200 stars (for polar alignment)

    ' Variables for the number of objects we have in each ArrayList
    Dim BrightestStarsCt As Integer
    Dim TychoStarsCt As Integer
    Dim NGCCt As Integer
    Dim MessierCt As Integer
    Dim CaldwellCt As Integer
    Dim Herschel400Ct As Integer
    Dim MyObjectCt As Integer
    Dim BestDoubleStarsCt As Integer
    Dim LX200StarsCt As Integer
    Dim GCVSCt As Integer

    ' Variable to indicate we are loading images, i.e. onload
    Dim gLoading As Integer = 0

    ' Variables holding the current constellation and the span calc RA 0hr status (for diagnostics and keeping track of where we are)
    Dim gCurrConstCode As String = ""
    ''' <summary>
    ''' These start as empty strings rather than Nothing, so string comparisons work before any
    ''' constellation is selected.
    ''' </summary>
    Dim gCurrConstName As String = ""
    ''' <summary>
    ''' This keeps the 0hr span state as text for tracking, separate from the Boolean g_span_0hrs.
    ''' If both are kept, update them together.
    ''' </summary>
    Dim gCurrSpanRA0HrYN As String = ""

    ' Globals holding the array positions of RA/Dec and the number of array entries
    Dim g_ra() As Double
    Dim g_dec() As Double
    Dim g_nbr_pts As Integer
    Dim g_max_ra As Double
    Dim g_min_ra As Double
    Dim g_max_dec As Double
    Dim g_min_dec As Double
    ''' <summary>
    ''' RA wraps at 24h, so for a region crossing 0h the smallest and largest RA values sit at
    ''' opposite ends of the scale. A plain g_min_ra to g_max_ra span would then cover almost the
    ''' whole circle; this flag marks that case.
    ''' </summary>
    Dim g_span_0hrs As Boolean

    ' Globals containing the current co-ords of the zoom box(used for zooming)
    Dim g_zoom_x_start As Integer = 0
    Dim g_zoom_y_start As Integer = 0
    Dim g_zoom_x_end As Integer = 0
    Dim g_zoom_y_end As Integer = 0

    ' Globals containing the converted radec x/y position converted to pixels
    Dim g_pxls_ra_min As Double
    Dim g_pxls_dec_min As Double
    ''' <summary>
    ''' The axis sizes are whole pixels, while the pixel minimums above are Doubles. Mixing them in
    ''' calculations rounds or truncates to the Integer type.
    ''' </summary>
    Dim g_x_axis_size As Integer
    Dim g_y_axis_size As Integer

    ' Costants for text used
    Const MOUSE_PROXIMITY = 6    ' Used to determine if we are withing 6 pixels of a symbol we can display or click on 

    ' Constants for fonts used
    Const FONT_NAME = "Microsoft Sans Serif"
    ''' <summary>
    ''' Declared As Single because the Font constructor takes its size as a Single.
    ''' </summary>
    Const FONT_SIZE As Single = 8
    Const FONT_STYLE_REG As FontStyle = FontStyle.Regular
    Const FONT_STYLE_ITL As FontStyle = FontStyle.Italic
    ''' <summary>
    ''' Both fonts are built once, when the form is created, from the constants above. A change to
    ''' FONT_NAME or FONT_SIZE reaches every label drawn with them. The Font constructor reads
    ''' FONT_SIZE in points by default.
    ''' </summary>
    Dim ObjectLabelFontNoItalic As New Font(FONT_NAME, FONT_SIZE, FONT_STYLE_REG)
    Dim ObjectLabelFontItalic As New Font(FONT_NAME, FONT_SIZE, FONT_STYLE_ITL)

    ' printing variables
    Private WithEvents pd As New System.Drawing.Printing.PrintDocument  ' printing document
    Dim prtFormImage As Bitmap
    Dim prtDialog As New PrintDialog
    ''' <summary>
    ''' Unlike the print, preview and dialog objects beside it, this is not created here. It stays
    ''' Nothing until something assigns it, so check it before use.
    ''' </summary>
    Public prtPageSetup As PageSetupDialog
    Dim prtPreview As New PrintPreviewDialog

    ' Array to hold x/y co-ords of all objects painted on print chart
    Dim gChartObjPos As New ArrayList

    '**************************************************************************
    '                             06 Jan 2018 - VB.Net version created
    ' 23 Aug 2018 - Release 1.1.0
    '               Incorporate best double stars (updated_double_stars.dat)
    '               Update for pdf which showed an updated SRC number
    '               References VALRILINImage routine
    '               Updated HYG database (to version 3.0) and updated schema as nec.
    ' 24 Dec 2018 - Release 1.1.1 (under pre-release)
    '               Incorporate GCVS variable stars catalogue (with periods)
    '               Modify label fonts for sizes < 9 point (amended constant definitions)                   
    ' 14 Mar 2021 - Release 1.2.0 - reinstated for VALRILIN 8.0 release
    '               Incorporate LX200Classic polar_align catalogue
    ' **************************************************************************

    <DllImport("gdi32.DLL", EntryPoint:="BitBlt", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Private Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    End Function

    ''' <summary>
    ''' InitializeComponent must run before any designer control is used; until then every
    ''' WithEvents control field below is Nothing. Field initialisers such as drg, dco, img, the two
    ''' fonts and the print objects run before this body, so they must not depend on any control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is always disposed, even if disposing the designer
        ' components throws.
        Try
            ' The components container can be Nothing, so it is tested before use. Disposal only
            ' happens on the explicit path; when disposing is False, managed objects must not be
            ' touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
