' Declares the chart form's four coordinate-system fields, one each for current, voltage, power
' and primary data.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports DordeNia

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form


#Region "Properties"
    ''' <summary>
    ''' WithEvents lets this class's methods handle each object's events through Handles clauses,
    ''' and assigning a new object moves those handlers to it.
    ''' </summary>
    Private WithEvents CurrentGuiCoordinateSystem As WFacGuiDataCoordinateSystem
    Private WithEvents VoltageGuiCoordinateSystem As WFacGuiDataCoordinateSystem
    Private WithEvents PowerGuiCoordinateSystem As WFacGuiDataCoordinateSystem
    Private WithEvents PrimaryGuiCoordinateSystem As WFacGuiDataCoordinateSystem

#End Region '///////////// END OF Properties

End Class
