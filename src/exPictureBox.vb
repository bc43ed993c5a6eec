''' <summary>
''' The transparent layer over the background that holds the line: PointN is its list of vertices.
''' </summary>
Public Class exPictureBox
    Inherits PictureBox

    Public ReadOnly Property PointN As New List(Of Point)

    Public Property exPoint As List(Of Point)
End Class
