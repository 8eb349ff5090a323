''' <summary>
''' Holds one alarm's settings as public fields: its time and days, sound, marquee, snooze, puzzle,
''' duck and task options. Compare matches two alarms on their enabled flag, time and days. Clone
''' copies an alarm. alist keeps the alarms for XML serialization.
''' </summary>
<Serializable()> _
Public Class ctalarm
    Implements IComparer(Of ctalarm)
    Public enabled As Boolean
    Public name As String
    Public time As DateTime
    Public days() As String
    Public soundfromfile As Boolean
    Public recorded As Boolean
    Public asound As String
    Public loopsound As Boolean
    Public showmarquee As Boolean
    Public marqueetext As String
    Public marqueecolor As String
    Public snooze As Boolean
    Public snoozedur As Integer
    Public snoozing As Boolean
    Public newsnoozetime As DateTime
    Public volume As Integer
    Public snoozerep As Integer
    Public puzzle As Boolean
    Public puzzleimage As String
    Public repeat As Boolean = True
    Public tasks As List(Of taskstruct)
    Public tempidx As Integer
    Public adate As Date

    Public autovol As Boolean = True

    Public duck As Boolean
    Public duckkills As Integer = 1
    Public duckspeed As Integer = 0

    Public fadein As Boolean = True

    ''' <summary>
    ''' Returns 1 only when both alarms share the enabled flag and the time, and their days arrays
    ''' are equal position by position; otherwise it returns -1. Days arrays of different lengths
    ''' count as different without checking their contents. Both alarms need a non-null days array,
    ''' or the Length read throws.
    ''' </summary>
    Public Function Compare(ByVal x As ctalarm, ByVal y As ctalarm) As Integer Implements System.Collections.Generic.IComparer(Of ctalarm).Compare
        Dim allcomparision As Boolean = True
        Dim i As Integer
        If x.days.Length = y.days.Length Then
            For i = 0 To x.days.Length - 1
                Dim xd As String
                Dim yd As String
                xd = x.days(i)
                yd = y.days(i)
                If xd <> yd Then
                    allcomparision = False
                End If
            Next
        Else
            allcomparision = False
        End If
        If x.enabled = y.enabled And x.time = y.time And allcomparision = True Then
            Return 1
        Else
            Return -1
        End If

    End Function

    Public Structure taskstruct
        Public name As String
        Public location As String
        Public type As String
        Public nosnooze As Boolean
    End Structure

    ''' <summary>
    ''' MemberwiseClone makes a shallow copy. Value fields are copied, but the clone and the
    ''' original share the same days array and tasks list, so changing their contents changes both
    ''' alarms.
    ''' </summary>
    Public Function Clone() As ctalarm
        Return DirectCast(Me.MemberwiseClone(), ctalarm)
    End Function


End Class

Public Class alist
    ''' <summary>
    ''' Alarms are written inline as repeated elements, with no wrapping list element. An empty list
    ''' writes no element, so the list starts empty for reading it back.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(GetType(ctalarm))> _
    Public alarms As New List(Of ctalarm)
End Class
