' Holds one track sample as trimmed text taken from the child elements of a single XML element.
' The constructor runs ParseXML once, and it looks up each field by a path relative to that
' element. Values are exposed only through read-only properties and are never converted to numbers
' or dates, so callers parse them as needed.
Imports System.Xml

Public Class Trackpoint

    'Class properties
    Private _Time As String
    Public ReadOnly Property Time() As String
        Get
            Return _Time
        End Get
    End Property

    Private _LatitudeDegrees As String
    Public ReadOnly Property LatitudeDegrees() As String
        Get
            Return _LatitudeDegrees
        End Get
    End Property

    Private _LongitudeDegrees As String
    Public ReadOnly Property LongitudeDegrees() As String
        Get
            Return _LongitudeDegrees
        End Get
    End Property

    Private _AltitudeMeters As String
    Public ReadOnly Property AltitudeMeters() As String
        Get
            Return _AltitudeMeters
        End Get
    End Property

    Private _DistanceMeters As String
    Public ReadOnly Property DistanceMeters() As String
        Get
            Return _DistanceMeters
        End Get
    End Property

    Private _HeartRateBpm As String
    Public ReadOnly Property HeartRateBpm() As String
        Get
            Return _HeartRateBpm
        End Get
    End Property

    Private _Cadence As String
    Public ReadOnly Property Cadence() As String
        Get
            Return _Cadence
        End Get
    End Property

    Private _SensorState As String
    Public ReadOnly Property SensorState() As String
        Get
            Return _SensorState
        End Get
    End Property

    ''' <summary>
    ''' x must not be Nothing, because ParseXML queries it directly; the fields cannot change after
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal x As XmlNode)
        Call ParseXML(x)
    End Sub

    ''' <summary>
    ''' Each field keeps Nothing when its element is absent, so callers must check before using a
    ''' value.
    ''' </summary>
    Private Sub ParseXML(ByVal x As XmlNode)

        Dim tmpCadence As XmlNode
        Dim tmpDistanceMeters As XmlNode
        Dim tmpAltitudeMeters As XmlNode
        Dim tmpHeartRateBpm As XmlNode
        Dim tmpLatitudeDegrees As XmlNode
        Dim tmpLongitudeDegrees As XmlNode
        Dim tmpSensorState As XmlNode

        'Time
        Dim tmpTime As XmlNode = x.SelectSingleNode("Time")
        ' Paths are unprefixed and relative, so only direct children of x without a namespace
        ' match, and SelectSingleNode takes the first when several exist.
        If Not tmpTime Is Nothing Then
            ' Trim strips the indentation and line breaks that formatted XML leaves around text.
            _Time = x.SelectSingleNode("Time").InnerText.Trim
        End If

        'LatitudeDegrees
        tmpLatitudeDegrees = x.SelectSingleNode("Position/LatitudeDegrees")
        ' Latitude and longitude come from a nested Position element, so both stay Nothing if
        ' Position is missing.
        If Not tmpLatitudeDegrees Is Nothing Then
            _LatitudeDegrees = x.SelectSingleNode("Position/LatitudeDegrees").InnerText.Trim
        End If

        'LongitudeDegrees
        tmpLongitudeDegrees = x.SelectSingleNode("Position/LongitudeDegrees")
        If Not tmpLongitudeDegrees Is Nothing Then
            _LongitudeDegrees = x.SelectSingleNode("Position/LongitudeDegrees").InnerText.Trim
        End If

        'AltitudeMeters
        tmpAltitudeMeters = x.SelectSingleNode("AltitudeMeters")
        If Not tmpAltitudeMeters Is Nothing Then
            _AltitudeMeters = x.SelectSingleNode("AltitudeMeters").InnerText.Trim
        End If

        'DistanceMeters
        tmpDistanceMeters = x.SelectSingleNode("DistanceMeters")
        If Not tmpDistanceMeters Is Nothing Then
            _DistanceMeters = x.SelectSingleNode("DistanceMeters").InnerText.Trim
        End If

        'HeartRateBpm
        tmpHeartRateBpm = x.SelectSingleNode("HeartRateBpm/Value")
        ' Only the Value child is read, not all text under HeartRateBpm.
        If Not tmpHeartRateBpm Is Nothing Then
            _HeartRateBpm = x.SelectSingleNode("HeartRateBpm/Value").InnerText.Trim
        End If

        'Cadence
        tmpCadence = x.SelectSingleNode("Cadence")
        If Not tmpCadence Is Nothing Then
            _Cadence = x.SelectSingleNode("Cadence").InnerText.Trim
        End If

        'SensorState
        tmpSensorState = x.SelectSingleNode("SensorState")
        If Not tmpSensorState Is Nothing Then
            _SensorState = x.SelectSingleNode("SensorState").InnerText.Trim
        End If

    End Sub

End Class
