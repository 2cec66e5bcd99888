' Builds an ordered list of Trackpoint objects from an XML node by passing each matched Trackpoint
' element to the Trackpoint constructor, which reads that element's own fields.
Imports System.Xml

Public Class Track

    'Class properties
    Private _Trackpoints As Generic.List(Of Trackpoint)
    Public ReadOnly Property Trackpoints() As Generic.List(Of Trackpoint)
        Get
            Return _Trackpoints
        End Get
    End Property

    Public Sub New(ByVal x As XmlNode)
        _Trackpoints = New Generic.List(Of Trackpoint)
        Call ParseXML(x)
    End Sub

    Private Sub ParseXML(ByVal x As XmlNode)

        'Trackpoints
        Dim tpList As XmlNodeList = x.SelectNodes("descendant-or-self::Track/Trackpoint")
        ' The path matches whether x is itself a Track or an ancestor of Track elements, appending
        ' their Trackpoint children in document order; the list stays empty when nothing matches.
        If Not tpList Is Nothing Then
            For Each tp As XmlNode In tpList
                If Not tp Is Nothing Then
                    _Trackpoints.Add(New Trackpoint(tp))
                End If
            Next
        End If

    End Sub

End Class
