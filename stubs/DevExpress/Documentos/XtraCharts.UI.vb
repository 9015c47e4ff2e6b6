' Stand-in for DevExpress: the types of DevExpress.XtraCharts.UI that the program uses (ribbon command items of the chart ribbon, inert).
Imports System.ComponentModel
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraCharts.UI

    Partial Public Class ChartBarController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Control is only stored, and BeginInit and EndInit do nothing, so no ribbon item below is
        ''' bound to the chart; clicking one changes no series view, as it would in DevExpress.
        ''' </summary>
        Public Property Control As ChartControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ChartControlCommandGalleryItemGroup2DArea : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DBar : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DColumn : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DLine : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup2DPie : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DArea : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DColumn : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DLine : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroup3DPie : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupConeColumn : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupCylinderColumn : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupFinancial : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupFunnel : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupGantt : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupPoint : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupPolar : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupPyramidColumn : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupRadar : Inherits GalleryItemGroup : End Class
    Public Class ChartControlCommandGalleryItemGroupRange : Inherits GalleryItemGroup : End Class
    Public Class CreateArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateBubbleChartItem : Inherits GalleryItem : End Class
    Public Class CreateCandleStickChartItem : Inherits GalleryItem : End Class
    Public Class CreateConeBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateConeFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateConeManhattanBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateConeSideBySideFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateConeSideBySideStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateConeStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateCylinderBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateCylinderFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateCylinderManhattanBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateCylinderSideBySideFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateCylinderSideBySideStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateCylinderStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateDoughnut3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateDoughnutChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedLine3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedSplineArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedSplineAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateFullStackedStepAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateFunnel3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateFunnelChartItem : Inherits GalleryItem : End Class
    Public Class CreateGanttChartItem : Inherits GalleryItem : End Class
    Public Class CreateLine3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateManhattanBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateNestedDoughnutChartItem : Inherits GalleryItem : End Class
    Public Class CreatePie3DChartItem : Inherits GalleryItem : End Class
    Public Class CreatePieChartItem : Inherits GalleryItem : End Class
    Public Class CreatePointChartItem : Inherits GalleryItem : End Class
    Public Class CreatePolarAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreatePolarLineChartItem : Inherits GalleryItem : End Class
    Public Class CreatePolarPointChartItem : Inherits GalleryItem : End Class
    Public Class CreatePolarRangeAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreatePyramidBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreatePyramidFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreatePyramidManhattanBarChartItem : Inherits GalleryItem : End Class
    Public Class CreatePyramidSideBySideFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreatePyramidSideBySideStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreatePyramidStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateRadarAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateRadarLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateRadarPointChartItem : Inherits GalleryItem : End Class
    Public Class CreateRadarRangeAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateRangeArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateRangeAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateRangeBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateRotatedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateRotatedFullStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateRotatedSideBySideFullStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateRotatedSideBySideStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateRotatedStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateScatterLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateScatterPolarLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateScatterRadarLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateSideBySideFullStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateSideBySideFullStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateSideBySideGanttChartItem : Inherits GalleryItem : End Class
    Public Class CreateSideBySideRangeBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateSideBySideStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateSideBySideStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateSpline3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateSplineArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateSplineAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateSplineChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedBar3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedBarChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedLine3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedSplineArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedSplineAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateStackedStepAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateStepArea3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateStepAreaChartItem : Inherits GalleryItem : End Class
    Public Class CreateStepLine3DChartItem : Inherits GalleryItem : End Class
    Public Class CreateStepLineChartItem : Inherits GalleryItem : End Class
    Public Class CreateStockChartItem : Inherits GalleryItem : End Class

End Namespace
