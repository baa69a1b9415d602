' The shot-summary graph control that frmComment's designer places (hidden there): its designer-set
' properties only. It lives in its own namespace, as frmComment names it cShotSummary.cShotSummary.
Namespace Global.cShotSummary
    Public Class cShotSummary
        Inherits UserControl

        Public Enum Distance_Unit_Measurement
            Feet
            Meters
            Yards
        End Enum

        Public Property BackGround_Image As Image
        Public Property Graph_Image As Image
        Public Property DistanceUnit As Distance_Unit_Measurement
        Public Property imagePath As String
        Public Property OutPutImageFileName As String
        Public Property SetBaseImageFT As String
        Public Property SetBaseImageMT As String
        Public Property SetBaseImageYD As String
        Public Property Max_Distance As Double
        Public Property MaxWidthDistance As Double
        Public Property PlotSize_Carry_Diameter As Integer
        Public Property PlotSize_Total_Diameter As Integer
    End Class
End Namespace
