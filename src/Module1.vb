''' <summary>
''' Holds the program's shared state as public module-level fields and constants, grouped by a
''' numeric suffix 1 to 3 for three bodies. A Module's members are shared and need no qualifier, so
''' every routine in the project reads and writes one single copy, and values persist between calls.
''' No field is given a starting value, so each begins at the language default: zero, False or
''' Nothing.
''' </summary>
Module Module1
    Public EnMarche As Boolean
    ''' <summary>
    ''' In a VB.NET comma list, the trailing As Double types every name, not only the last.
    ''' </summary>
    Public x1, x2, x3, y1, y2, y3, r1, r1min, r1max, r2, r3 As Double
    Public Const g As Double = 3.986004482E+14
    ''' <summary>
    ''' Pi is rounded to ten decimals, so results can differ from Math.PI beyond that digit.
    ''' </summary>
    Public Const Pi As Double = 3.1415926536
    Public minutes As Double
    Public t As Double
    Public vx1, vx2, vx3, vy1, vy2, vy3, v1, v1min, v1max, v2, v2min, v2max As Double
    Public ax13, ax23, ay13, ay23, ax3, ay3, m1, m2, m3 As Double
    Public a1, b1, a2, b2, a3, b3 As Double
    Public Tim As Double
    Public an, an2, d, d2 As Double
    ''' <summary>
    ''' Short fields hold only -32768 to 32767 and overflow past that.
    ''' </summary>
    Public w As Short
    Public n, x, y, vo, r9, m1red, m2red, m As Double
    Public Const UA As Double = 149597870660
    Public comptpoint As Short
    ''' <summary>
    ''' Each bound of 4 gives five elements, indexed 0 through 4.
    ''' </summary>
    Public apoint1(4), bpoint1(4), apoint2(4), bpoint2(4), apoint3(4), bpoint3(4) As Double
    Public tous As Boolean
    Public xday, previousxday As Short
    Public nbjourpoint As Double
    Public distcalc As Double
    Public k1x1, k2x1, k3x1, k4x1, k1y1, k2y1, k3y1, k4y1 As Double
    Public k1x2, k2x2, k3x2, k4x2, k1y2, k2y2, k3y2, k4y2 As Double
    Public k1x3, k2x3, k3x3, k4x3, k1y3, k2y3, k3y3, k4y3 As Double
    Public k1x21, k2x21, k3x21, k4x21, k1y21, k2y21, k3y21, k4y21 As Double
    Public k1x31, k2x31, k3x31, k4x31, k1y31, k2y31, k3y31, k4y31 As Double
    Public k1x12, k2x12, k3x12, k4x12, k1y12, k2y12, k3y12, k4y12 As Double
    Public k1x32, k2x32, k3x32, k4x32, k1y32, k2y32, k3y32, k4y32 As Double
    Public k1x13, k2x13, k3x13, k4x13, k1y13, k2y13, k3y13, k4y13 As Double
    Public k1x23, k2x23, k3x23, k4x23, k1y23, k2y23, k3y23, k4y23 As Double
    Public Angle, angleinitial, Previousangle, period As Double
    Public Tour As Short
    Public x1prime, y1prime As Double
    Public probvitesse As Double
    ''' <summary>
    ''' String fields start as Nothing, not an empty string.
    ''' </summary>
    Public Nom As String
    Public valsav As String
    Public Demigaxe1, demigaxe2, Theta1, theta2, exc1, exc2, excentri1, excentri2 As Double
    Public Ex, Ey As Double
    Public probechelle As Short
    Public pEy As Double
    Public nombre As Short
    Public prob As Short
    Public posx1b, posy1b, posx2b, posy2b, posx3b, posy3b As Integer
    Public posx1, posy1, posx2, posy2 As Integer
    Public Grosseurpts As Integer
    Public r1cm, r2cm, r1cmmax, r1cmmin, r2cmmax, r2cmmin As Double
End Module
