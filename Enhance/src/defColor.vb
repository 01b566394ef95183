' Declares 29 Integer constants, numbered 0 through 28 with no gaps, each naming one kind of drawn
' overlay item whose color type can be selected: the default, regions, edges, text, crosses,
' matches, rotation, scale, ellipses, figures, labels and measurement lines. As Const values they
' are fixed at compile time and can be passed wherever an Integer color type is expected.
Option Strict Off
Option Explicit On
Public Module DefColor

    'FvxcomColor_ColorType Enumerations
    Public Const FVXCOM_COLOR_DEFAULT As Integer = 0
    Public Const FVXCOM_COLOR_REGION_FILL As Integer = 1
    Public Const FVXCOM_COLOR_REGION_FRAME As Integer = 2
    Public Const FVXCOM_COLOR_REGION_MATCH_FILL As Integer = 3
    Public Const FVXCOM_COLOR_REGION_MATCH_FRAME As Integer = 4
    Public Const FVXCOM_COLOR_EDGE_LINE As Integer = 5
    Public Const FVXCOM_COLOR_EDGE_POINT As Integer = 6
    Public Const FVXCOM_COLOR_TEXT As Integer = 7
    Public Const FVXCOM_COLOR_CROSS_POINT As Integer = 8
    Public Const FVXCOM_COLOR_CROSS_FRAME As Integer = 9
    Public Const FVXCOM_COLOR_CROSS_RECTANGLE As Integer = 10
    Public Const FVXCOM_COLOR_MATCH_POINT As Integer = 11
    Public Const FVXCOM_COLOR_MATCH_FRAME As Integer = 12
    Public Const FVXCOM_COLOR_ROTATION_POINT As Integer = 13
    Public Const FVXCOM_COLOR_ROTATION_FRAME As Integer = 14
    Public Const FVXCOM_COLOR_ROTATION_AREA As Integer = 15
    Public Const FVXCOM_COLOR_SCALE_POINT As Integer = 16
    Public Const FVXCOM_COLOR_SCALE_FRAME As Integer = 17
    Public Const FVXCOM_COLOR_SCALE_LINE As Integer = 18
    Public Const FVXCOM_COLOR_ELLIPSE_FRAME As Integer = 19
    Public Const FVXCOM_COLOR_FIGURE_FRAME As Integer = 20
    Public Const FVXCOM_COLOR_LABEL_FRAME As Integer = 21
    Public Const FVXCOM_COLOR_POINT_MEASURE_POINT As Integer = 22
    ''' <summary>
    ''' The LINE1/LINE2 pairs (23 and 24, 26 and 27) give the first and second line of one
    ''' measurement separate codes.
    ''' </summary>
    Public Const FVXCOM_COLOR_DISTANCE_MEASURE_LINE1 As Integer = 23
    Public Const FVXCOM_COLOR_DISTANCE_MEASURE_LINE2 As Integer = 24
    Public Const FVXCOM_COLOR_LINE_MEASURE_LINE As Integer = 25
    Public Const FVXCOM_COLOR_LINEANGLE_MEASURE_LINE1 As Integer = 26
    Public Const FVXCOM_COLOR_LINEANGLE_MEASURE_LINE2 As Integer = 27
    Public Const FVXCOM_COLOR_CIRCLE_MEASURE_LINE As Integer = 28

End Module
