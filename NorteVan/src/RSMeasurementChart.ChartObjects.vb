Option Explicit On
Imports DordeNia
Imports System
Imports System.Math

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    ''' <summary> Horizontal principal grid object of the displayed data. </summary>
    Private Function HorizontalGrid(ByVal Chart As WP_FacChartCartesian) As CSmartPtr_CGridCartesian_IGridCartesian
        ' The grid is fetched from the passed chart on every call and nothing is cached, so
        ' the result always matches that chart's current grid.
        Return Chart.GetSPGrid(FacScaleOrientation.FSO_HORIZONTAL)
    End Function

    ''' <summary> Vertical principal grid object of the displayed data. </summary>
    Private Function VerticalGrid(ByVal Chart As WP_FacChartCartesian) As CSmartPtr_CGridCartesian_IGridCartesian
        Return Chart.GetSPGrid(FacScaleOrientation.FSO_VERTICAL)
    End Function

    ''' <summary> Horizontal principal axis label object of the displayed data. </summary>
    Private Function HorizontalAxisLabel(ByVal Chart As WP_FacChartCartesian) As CSmartPtr_CAxisLabel_IAxisLabel
        ' Like the grids, the axis label is looked up anew on each call rather than stored in
        ' a field.
        Return Chart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL)
    End Function

    ''' <summary> Vertical principal axis label object of the displayed data. </summary>
    Private Function VerticalAxisLabel(ByVal Chart As WP_FacChartCartesian) As CSmartPtr_CAxisLabel_IAxisLabel
        Return Chart.GetSPAxisLabel(FacScaleOrientation.FSO_VERTICAL)
    End Function


    ''' <summary> Display object for X axis cursor. (Had to be moved with GUI management!)</summary>
    Private WithEvents XCursorDisplayObject As WFacGuiDataDisplayObject

    ''' <summary>
    ''' Handlers bound with Handles run only while an object is assigned here; assigning another
    ''' object moves them to it.
    ''' </summary>
    Private WithEvents OCursorDisplayObject As WFacGuiDataDisplayObject

    ''' <summary> Display object for X axis markers. (Had to be moved with GUI management!)</summary>
    Private WithEvents XMarker1DisplayObject As WFacGuiDataDisplayObject
    ''' <summary>
    ''' Each marker has its own WithEvents field so its events can be handled apart from the
    ''' other marker.
    ''' </summary>
    Private WithEvents XMarker2DisplayObject As WFacGuiDataDisplayObject

    Private WithEvents OMarker1DisplayObject As WFacGuiDataDisplayObject
    Private WithEvents OMarker2DisplayObject As WFacGuiDataDisplayObject

    ''' <summary> Display object for Y axis cursor. (Had to be moved with GUI management!)</summary>
    Private WithEvents HCursor1DisplayObject As WFacGuiDataDisplayObject

    ''' <summary> Display object for Y axis cursor. (Had to be moved with GUI management!)</summary>
    Private WithEvents HCursor2DisplayObject As WFacGuiDataDisplayObject

End Class
