' Stand-in for the soil-data exchange types of the maker's other programs (ASSoilData, its
' datasets and their sample rows), which are not part of this source: only the members this
' program reads. Every value is text, as the exchange carries it.
Public Class ASSoilData
    Public Datasets As New List(Of SoilDataset)
End Class

Public Class SoilDataset
    Public Samples As New List(Of SoilSample)
End Class

Public Class SoilSample
    Public ElevationTop As String
    Public SoilType As String
    Public FrictionAngle As String
    Public Cohesion_Co As String
    Public Cohesion_Gradient_K As String
    Public UnitWeight_Saturated As String
    Public UnitWeight_Wet As String
    Public Kh_CalcMethod As String
    Public SideFriction As String
    Public Nvalue As String
    Public Kh As String
    Public E0 As String
End Class
