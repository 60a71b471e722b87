' Shared helpers for the application. A shared list of form names acts as a registry:
' FormularOeffnen adds a name, FormularOffen checks for it and FormSchliessen removes it, so
' callers pair the first and last calls per form. The rest are independent math, bit and string
' utilities.
Option Compare Text

Imports System.Net.Sockets


Public Class clsGlobal

#Region "Global Variables and Constants"

    ''' <summary>
    ''' Holds one entry per FormularOeffnen call, so a name added twice stays listed until it is
    ''' removed twice.
    ''' </summary>
    Public Shared FormArray As ArrayList = New ArrayList()

#End Region

    Public Shared Function FormularOeffnen(ByVal mform As String) As Boolean
        'Aktive Formulare in Formularliste anfügen
        FormArray.Add(mform)
    End Function

    Public Shared Function FormularOffen(ByVal mform As String) As Boolean
        'Prüfe ob das Formular offen ist
        Dim index As Integer = -1
        FormArray.Sort()
        index = FormArray.IndexOf(mform)
        If index <> -1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function FormSchliessen(ByVal mform As String) As Boolean
        'Formular von Liste entfernen
        FormArray.Remove(mform)
    End Function

    Public Shared Function AppPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' Busy-waits for the given number of milliseconds while letting the message loop run, so the
    ''' UI keeps responding.
    ''' </summary>
    Public Shared Sub Delay(ByVal zeit As Integer)
        Dim Counter As Integer = Environment.TickCount

        Do While (Environment.TickCount - Counter < zeit)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Rounds half away from zero. For example, 1.25 with 1 decimal becomes 12.5 + 0.5 = 13,
    ''' floored to 13, which gives 1.3; -1.5 with 0 decimals gives -2.
    ''' </summary>
    Public Shared Function RoundCommercial(ByVal value As Double, ByVal decimals As Integer) As Double
        Dim sgn As Double = Math.Sign(value)
        Dim p As Double
        value = Math.Abs(value)
        p = Math.Pow(10.0#, decimals)
        value = value * p + 0.5
        Return sgn * Math.Floor(value) / p
    End Function

    Public Shared Function Dbl2Int(ByVal value As Double) As Integer
        ' The value is already whole, so CInt does no further rounding.
        Return CInt(RoundCommercial(value, 0))
    End Function
    ''' <summary>
    ''' Degrees to radians, for example 180 becomes π; BG is the inverse.
    ''' </summary>
    Public Shared Function GB(ByVal value As Double) As Double
        Return value * Math.PI / 180
    End Function

    Public Shared Function BG(ByVal value As Double) As Double
        Return value * 180 / Math.PI
    End Function
    ''' <summary>
    ''' Shifts left once per digit and adds the digit, so "101" gives 1, then 2, then 5. An empty
    ''' string returns 0, and non-digit characters make Parse throw.
    ''' </summary>
    Public Shared Function Binary2Decimal(ByVal Bin As String) As Integer
        Dim i As Integer, Zahl As Integer
        For i = 0 To Bin.Length - 1
            Zahl = (Zahl << 1) + Integer.Parse(Bin.Substring(i, 1))
        Next i
        Return (Zahl)
    End Function

    Public Shared Function Asin(ByVal value As Double) As Double
        ' Uses asin(x) = atan(x / sqrt(1 - x²)). At ±1 the division yields infinity and Atan
        ' returns ±π/2.
        Return Math.Atan(value / Math.Sqrt(-value * value + 1))
    End Function
    Public Shared Function Log10(ByVal x As Double) As Double
        Return Math.Log(x) / Math.Log(10)
    End Function

    Public Shared Function Decimal2Binary(ByVal Dec As Integer) As String
        Return Convert.ToString(Dec, 2)
    End Function
    ''' <summary>
    ''' Bit 0 is the least significant bit, so TestBit(5, 2) masks with 4 and returns True.
    ''' </summary>
    Public Shared Function TestBit(ByVal value As Integer, ByVal bitNumber As Integer) As Boolean
        Dim checker As Integer = 1 << bitNumber
        Return ((value And checker) <> 0)
    End Function

    ''' <summary>
    ''' Breaks at the first space at or after approxLineWidth, so lines are never shorter than the
    ''' width. Width 5 turns "hello big world" into "hello", a newline, then "big world", because no
    ''' space follows position 5 in the remainder.
    ''' </summary>
    Public Shared Function BreakString(ByVal theString As String, ByVal approxLineWidth As Integer) As String
        Dim outString As String = ""
        While theString.Length > approxLineWidth
            Dim spaceIndex As Integer = theString.IndexOf(" "c, approxLineWidth)
            If spaceIndex = -1 Then
                Return outString & theString
            Else
                outString += theString.Substring(0, spaceIndex) & Environment.NewLine
                theString = theString.Substring(spaceIndex + 1)
            End If
        End While
        Return outString & theString
    End Function
    Public Shared Function BreakString(ByVal theString As String) As String
        Return BreakString(theString, 24)
    End Function

    ''' <summary>
    ''' Sums the character codes and keeps the result modulo 256, so "AB" gives 65 + 66 = 131. An
    ''' empty string returns 0.
    ''' </summary>
    Public Shared Function CheckSumme(ByVal strEingabe As String) As Integer
        Dim iCheckSumme As Integer
        Dim i As Integer
        If strEingabe.Length > 0 Then
            For i = 0 To strEingabe.Length - 1
                iCheckSumme = iCheckSumme + Asc(strEingabe.Chars(i))
            Next
            iCheckSumme = iCheckSumme Mod 256
            Return iCheckSumme
        Else
            Exit Function
        End If
    End Function

End Class
