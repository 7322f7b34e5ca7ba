' Holds catalogue entries for sky objects and the shared state for the one object the program is
' currently showing. Each constObjectList keeps its right ascension and declination three ways:
' integer parts, zero-padded text, and decimal values computed through calculations.HMStoDecimal.
' CurrentObject has only shared fields and constants, so every part of the program reads and
' writes the same single copy.
Option Explicit On

Public Class constObjectList
    Public Property source() As String
    Public Property nbr() As String
    Public Property type() As String
    Public Property magnitude() As String

    Public Property raHr() As Int32
    Public Property raMins() As Int32
    Public Property decDegs() As Int32
    Public Property decMins() As Int32
    Public Property raStr() As String
    Public Property decStr() As String
    Public Property notes() As String

    Public Property ra() As Double
    Public Property dec() As Double

    Public Sub New(psource As String, _
                   pnbr As String, _
                   ptype As String, _
                   pmagnitude As String, _
                   praHr As Int32, _
                   praMins As Int32, _
                   pdecDeg As Int32, _
                   pdecMIns As Int32, _
                   pnotes As String)

        Dim utilCal As New calculations

        Me.source = psource
        Me.nbr = pnbr
        Me.type = ptype
        Me.magnitude = pmagnitude
        Me.raHr = praHr
        Me.raMins = praMins
        Me.decDegs = pdecDeg
        Me.decMins = pdecMIns
        Me.notes = pnotes

        ' Parts are zero-padded to two digits, so 5 and 7 give "05:07"; a negative degree keeps
        ' Format's minus sign, as in "-05", and 0 with negative minutes gives "-00:30".
        Me.raStr = Format(praHr, "00") & ":" &
                   Format(praMins, "00")
        Me.decStr = Format(pdecDeg, "00") & ":" &
                    Format(Math.Abs(pdecMIns), "00")
        ' Only non-negative degrees get a sign prefix here, taken from the minutes, so 12 and 15
        ' become "+12:15".
        If pdecDeg >= 0 Then
            Me.decStr = If(pdecMIns < 0, "-", "+") & Me.decStr
        End If

        ' Seconds are passed as zero, and any negative part makes the whole value negative: 5h 30m
        ' gives 5.5, and a declination of 0 and -30 gives -0.5.
        utilCal.HMStoDecimal(praHr, praMins, 0, Me.ra)
        utilCal.HMStoDecimal(pdecDeg, pdecMIns, 0, Me.dec)

    End Sub
End Class

Public Class CurrentObject
    Enum objectTYpe
        noObject = 0
        messier = 1
        caldwell = 2
        star = 3
        ngc = 4
        planet = 5
        herschel = 6
        myobject = 7
    End Enum
    Public Shared CurrentObjectType As objectTYpe
    Public Shared CurrentObjectNbr As String
    Public Shared CurrentObjectConst As String
    Public Shared CurrentObjectNotes As String
    Public Shared CurrentObjectDescription As String
    Public Shared CurrentObjectDescriptionWithBreak As String
    Public Shared CurrentObjectPositionn As String
    ''' <summary>
    ''' Read once from the running assembly's version when the class is first used.
    ''' </summary>
    Public Shared gVERSION As String = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString

    Public Const noObject As String = "No object currently under mouse pointer"
    Public Const NO_MAG = -99
    Public Const NO_POSITION = -9999
End Class
