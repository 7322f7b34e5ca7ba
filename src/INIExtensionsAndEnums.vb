' Holds fixed help-context numbers for the application's screens, a lookup that turns a form name
' into one of those numbers, and a small row type used to fill value lists. displayHelpForForm
' lowercases the form name, picks the matching enumHelp value and hands it to DisplayHelp only
' when a match was found. The website routine catches any failure and reports it in a message box
' rather than letting it propagate. LOVList carries up to eight text columns per row, and every
' column after the first is optional.
Imports System.Runtime.InteropServices
Imports System.Data.Sql
Imports System.Data.SqlServerCe

Public Class help
    ''' <summary>
    ''' Every member is given an explicit integer rather than relying on declaration order, and the
    ''' numbering has gaps (2, 3, 5, 25, 26 and 35 are unused), so editing a number changes which
    ''' context a form requests.
    ''' </summary>
    Public Enum enumHelp
        HelpIntro = 1
        HelpDonation = 4
        HelpMenu = 6
        HelpViewPlanets = 7
        HelpAllPlanetsQuickView = 8
        HelpJupiterSatellites = 9
        HelpMoonData = 10
        HelpSunRiseSet = 11

        HelpMessier = 12
        HelpCaldwell = 13
        HelpNGC = 14
        HelpMyObjects = 15

        HelpQuickSkyView = 16
        HelpClassicStarCharts = 17
        HelpAllSkyStereoGraphicChart = 18
        HelpConstellationObjectChart = 19

        HelpPreferences = 20
        HelpLocations = 21
        HelpVisibility = 22
        HelpClock = 23
        HelpTimer = 24

        HelpAgenda = 27
        Helpnotes = 28
        ''' <summary>
        ''' Declared among the low numbers but assigned 100; its position in the list does not
        ''' affect its value because each member is set explicitly.
        ''' </summary>
        HelpWhatsVisible = 100

        HelpImageBrowser = 29
        HelpConstellations = 30
        HelpConstellationObjects = 31
        HelpLunarEclipse = 32
        HelpSolarEclipse = 33
        HelpPlanetEvents = 34
        HelpLX200BestObject = 36
        HelpUGC = 37
        HelpBrightestStars = 38
        HelpPPMStars = 39
        HelpBestDoubleStars = 40
        HelpGVCS = 41
        HelpLX200AlignmentStars = 42
        HelpSpectraColurs = 43

        'planet  help
        helpmercury = 44
        HelpVenus = 45
        helpmars = 46
        Helpjupiter = 47
        Helpsaturn = 48
        Helpuranus = 49
        Helpneptune = 50
        Helppluto = 51
        HelpMoonDetails = 52
        'Moon Help
        HelpIO = 53
        HelpEuropa = 54
        HelpGanymede = 55
        HelpCallisto = 56

        HelpLOV = 57
        HelpLocationsLOV = 58
        HelpCommonControls = 59
        HelpFirstUse = 60
        HelpGlossary = 61


    End Enum

    Public Sub DisplayHelp(ByVal pFrmContext As Integer)
        Dim myHelpOwner As New Control
    End Sub
    ''' <summary>
    ''' Matching ignores case because the name is lowercased first, so "frmMessier" becomes
    ''' "frmmessier" and yields HelpMessier (12). A Nothing name would throw on ToLower before any
    ''' case is tested.
    ''' </summary>
    Public Sub displayHelpForForm(ByVal pFormName As String)
        Dim cntxt As Integer = 0
        Select Case pFormName.ToLower
            Case "frmbestobjects"
                cntxt = enumHelp.HelpMyObjects
            Case "frmcaldwell"
                cntxt = enumHelp.HelpCaldwell
            Case "frmmessier"
                cntxt = enumHelp.HelpMessier
            Case "frmngc"
                cntxt = enumHelp.HelpNGC
            Case "frmimagebrowser"
                cntxt = enumHelp.HelpImageBrowser
            Case "frmlov"
                cntxt = enumHelp.HelpLOV
            ' The MDI container and the about form share the same intro context.
            Case "frmmdi"
                cntxt = enumHelp.HelpIntro
            Case "frmabout"
                cntxt = enumHelp.HelpIntro
            Case "frmbrighteststars"
                cntxt = enumHelp.HelpBrightestStars
            Case "frmconstellations"
                cntxt = enumHelp.HelpConstellations
            Case "frmconstobjectslist"
                cntxt = enumHelp.HelpConstellationObjects
            Case "frmgcvsstars"
                cntxt = enumHelp.HelpGVCS
            Case "frmlunareclipse"
                cntxt = enumHelp.HelpLunarEclipse
            Case "frmlx200alignstars"
                cntxt = enumHelp.HelpLX200AlignmentStars
            ' Two different form names lead to the same double-star context.
            Case "frmlx200doublestars"
                cntxt = enumHelp.HelpBestDoubleStars
            Case "frmbestdoublestars"
                cntxt = enumHelp.HelpBestDoubleStars
            Case "frmplanetevents"
                cntxt = enumHelp.HelpPlanetEvents
            Case "frmppmstars"
                cntxt = enumHelp.HelpPPMStars
            Case "frmsolareclipse"
                cntxt = enumHelp.HelpSolarEclipse
            Case "frmspectralcolour"
                cntxt = enumHelp.HelpSpectraColurs
            Case "frmugc"
                cntxt = enumHelp.HelpUGC
            Case "frmlocationlov"
                cntxt = enumHelp.HelpLocationsLOV
            Case "frmmylocations"
                cntxt = enumHelp.HelpLocations
            Case "frmpreferences"
                cntxt = enumHelp.HelpPreferences
            Case "frmallplanetvisibility"
                cntxt = enumHelp.HelpAllPlanetsQuickView
            Case "frmjupitermoons"
                cntxt = enumHelp.HelpJupiterSatellites
            Case "frmmoon"
                cntxt = enumHelp.HelpMoonData
            Case "frmplanets"
                cntxt = enumHelp.HelpViewPlanets
            Case "frmsolar"
                cntxt = enumHelp.HelpSunRiseSet
            Case "frmchartaltazview"
                cntxt = enumHelp.HelpQuickSkyView
            ' One Case lists two form names, so either one selects the constellation object chart
            ' context.
            Case "frmchartconstobjectsview", "frmconstobjects"
                cntxt = enumHelp.HelpConstellationObjectChart
            Case "frmchartsclassicview"
                cntxt = enumHelp.HelpClassicStarCharts
            Case "frmchartstereographicview"
                cntxt = enumHelp.HelpAllSkyStereoGraphicChart
            Case "frmastroclocks"
                cntxt = enumHelp.HelpClock
            Case "frmtimer"
                cntxt = enumHelp.HelpTimer
            Case "frmvisibility"
                cntxt = enumHelp.HelpVisibility
            Case "frmagenda"
                cntxt = enumHelp.HelpAgenda
            Case "frmnotes"
                cntxt = enumHelp.Helpnotes
            Case "frmwhatsvisible"
                cntxt = enumHelp.HelpWhatsVisible

            ' An unrecognised name leaves cntxt at 0, a value no enum member uses, which is what
            ' the check below relies on to skip the call.
            Case Else
                cntxt = 0
        End Select
        ' DisplayHelp is reached only for a mapped form, so an unmapped name results in no call at
        ' all.
        If cntxt <> 0 Then
            DisplayHelp(cntxt)
        End If

    End Sub
    
    Public Sub InvokeGarvaTiaWebSite()
        Try
            ' Process.Start receives a bare host string; any exception it raises is handled by the
            ' Catch below instead of reaching the caller.
            Call System.Diagnostics.Process.Start("www.stargazer-software.example")

        Catch ex As Exception
            ' The message adds the current method's name, obtained through reflection, so the user
            ' can see which routine failed.
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

End Class
#Region "LOVS"
''' <summary>
''' One row for a list-of-values display, whose columns are addressed by position as col1 through
''' col8 rather than by meaning.
''' </summary>
Public Class LOVList
    Public Property col1 As String
    Public Property col2 As String
    Public Property col3 As String
    Public Property col4 As String
    Public Property col5 As String
    Public Property col6 As String
    Public Property col7 As String
    Public Property col8 As String

    ''' <summary>
    ''' Only the first column is required; omitted columns become empty strings, so New("a", "b")
    ''' sets col1 and col2 and leaves col3 through col8 empty rather than Nothing.
    ''' </summary>
    Public Sub New(ByVal pCol1 As String, Optional pCol2 As String = "", Optional pCol3 As String = "", Optional pCol4 As String = "", Optional pCol5 As String = "", Optional pCol6 As String = "", Optional pCol7 As String = "", Optional pCol8 As String = "")
        col1 = pCol1
        col2 = pCol2
        col3 = pCol3
        col4 = pCol4
        col5 = pCol5
        col6 = pCol6
        col7 = pCol7
        col8 = pCol8
    End Sub
End Class

#End Region
