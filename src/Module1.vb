''' <summary>
''' Holds the program's shared state as module-level fields that any code in the project can read
''' and write without qualification. One group builds the storage folder paths from the root folder.
''' The rest carries drawing settings, scale values, depth tables, coordinates and per-well edges
''' from one routine to the next. Nothing here resets these fields, so a value set by one routine
''' stays in place until other code overwrites it. Module field initializers run in declaration
''' order, so each derived folder path depends on the fields declared above it.
''' </summary>
Module Module1
    ''' <summary>
    ''' The folder that holds every file the program keeps: BUGCAD_FOLDER when it is set, else
    ''' C:\BugCAD\. It and the folders under it end in the path separator.
    ''' </summary>
    Public BugCADFolder As String = If(Environment.GetEnvironmentVariable("BUGCAD_FOLDER"), "C:\BugCAD").TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    ''' <summary>
    ''' This path is built from BugCADFolder, which is initialized on the line above. With
    ''' BUGCAD_FOLDER unset on Windows it becomes C:\BugCAD\Definitions\. If this line were moved
    ''' above BugCADFolder, that field would still be Nothing here, and the path would collapse to
    ''' the relative Definitions\.
    ''' </summary>
    Public DefinitionsFolder As String = BugCADFolder & "Definitions" & IO.Path.DirectorySeparatorChar
    ''' <summary>
    ''' The folder name contains a space, so the resulting path does too, for example
    ''' C:\BugCAD\Taxon Definitions\.
    ''' </summary>
    Public TaxonDefinitionsFolder As String = BugCADFolder & "Taxon Definitions" & IO.Path.DirectorySeparatorChar
    Public DataFolder As String = BugCADFolder & "Data" & IO.Path.DirectorySeparatorChar
    Public ChronostratFolder As String = BugCADFolder & "Chronostrat" & IO.Path.DirectorySeparatorChar
    Public BugCAD_OpenPolyLine As Boolean
    ''' <summary>
    ''' Color is a structure, so this field starts as Color.Empty rather than Nothing.
    ''' </summary>
    Public BugCAD_Color As Color
    Public BugCAD_Color_Saved_To_Txt As String
    Public BugCAD_Color_From_Text As Color
    ''' <summary>
    ''' Both names share the one declaration and start at 0.
    ''' </summary>
    Public CurrentRow, CurrentCol As Integer
    Public DefaultUser As String
    Public GridChanged As Boolean
    Public CurrentHeader As String
    Public DataSourceFile As String
    Public WellPrefix As String
    Public IInstr As Short
    Public DefinitionFile As String
    Public MaxScale As Integer
    Public MinScale As Integer
    Public MaxOverallTop As Double
    ''' <summary>
    ''' The explicit 0 matches the default value for Double, which every other Double here also
    ''' starts with.
    ''' </summary>
    Public MaxOverallBase As Double = 0
    Public MinDepth As Double
    Public MaxDepth As Double
    Public LastDepth As Integer
    Public NumSamp As Long
    Public MultVert As Double
    Public CurrentExtension As String
    Public CurrentBrowserExtension As String
    Public DoTVD As Boolean
    Public NumTVD As Short
    Public MDiffPercent As Single
    Public TVDiff As Single
    Public MDDiff As Single
    Public NumDivide As Single
    Public AddtoTVD As Single
    Public TVDInterp As Single
    Public MaxMeasuredDepth As Integer
    Public MinMeasuredDepth As Integer
    Public TempMaxY As Double
    Public TopEdge As Double
    Public MaxYCoord As Double
    Public MaxXcoord As Double
    ''' <summary>
    ''' VB sizes an array by its upper bound, so this holds 80001 elements, indices 0 through 80000.
    ''' TVDSrv on the next line has the same bounds, so one index can address both arrays as a pair.
    ''' </summary>
    Public MDSrv(80000) As Single
    Public TVDSrv(80000) As Single
    Public TVDFile As String
    Public BWFile As String
    Public CSVFile As String
    Public ShiftWellValue As Single
    Public MaxShiftWellValue As Single
    Public MultSamp As Double
    Public TVDString As String
    Public AutoVerticleScale As Boolean
    Public SourceIsFeetOrMeters As String
    Public CurrentTextHeight As Double
    Public CurveHeader As String
    ''' <summary>
    ''' The array has 801 slots, 0 through 800. ScaleTextValues uses the same bounds, so a Y
    ''' position and its label text can share an index.
    ''' </summary>
    Public ScaleYvalues(800) As Double
    Public ScaleTextValues(800) As String
    Public DefaultDataFolder As String
    Public ScaleIncrement As Integer
    Public CurrentSourceFile As String
    Public CurrentColumnWidth As Double
    Public ColumnWidth As Double
    Public Xval As Double
    Public Yval As Double
    Public XOffset As Double
    Public RotateHeader As Boolean
    Public JustifyMode As String
    Public CurrentTextColorIndex As Integer
    Public CurrentLineColorIndex As Integer
    Public LineStartX As Double
    Public LineStartY As Double
    Public LineEndX As Double
    Public LineEndY As Double
    Public CurrentLineWidth As Double
    Public RectXval As Double
    Public RectYval As Double
    Public RectHeight As Double
    Public RectWidth As Double
    Public RectHatchColor As Integer
    Public Tier2BoxHt As Double
    Public Tier1BoxHt As Double
    Public Tier3BoxHt As Double
    Public LastX As Double
    Public SendObjectToBack As Boolean
    Public NumTracers As Integer
    Public TracerColor As Integer
    Public MultCurveBy As Double
    Public LineThickness As Double
    Public ColumnOffset As Double
    Public BoxX1 As Double
    Public BoxY1 As Double
    Public BoxX2 As Double
    Public BoxY2 As Double
    Public BoxX3 As Double
    Public BoxY3 As Double
    Public BoxX4 As Double
    Public BoxY4 As Double
    Public EntityType As String
    Public ScaleXvalue As Double
    Public NumberOfScales As Integer
    Public HeaderFontSize As Double
    Public CurveType As String
    ''' <summary>
    ''' YPt and XPt each have 200001 slots with matching bounds, so each index names one X/Y point.
    ''' </summary>
    Public YPt(200000) As Double
    Public XPt(200000) As Double
    Public CurrentLineThickness As Double
    ''' <summary>
    ''' This is the only String field with an initial value; every other String here starts as
    ''' Nothing until assigned.
    ''' </summary>
    Public CurrentLineStyle As String = "Solid"
    ''' <summary>
    ''' PreviewX and PreviewY are Single, not Double, and each has 100001 slots.
    ''' </summary>
    Public PreviewX(100000) As Single
    Public PreviewY(100000) As Single
    Public ActualXValue(999) As Double
    Public CurrentHatchColorIndex As Integer
    ''' <summary>
    ''' This is a two-dimensional array of 101 rows by 11 columns, indices (0..100, 0..10).
    ''' </summary>
    Public LabelBoxData(100, 10) As String
    Public ClosePolyline As Boolean
    Public GotColor As Integer
    Public ColumnWidthFactor As Double
    Public AutoMaxScaleMode As Boolean
    Public LAS_Sourcefile As String
    Public LAS_Column_Count As Short
    ''' <summary>
    ''' The second bound, 500, matches the bound of LAS_CurveHeaders, so a column index in this 1001
    ''' by 501 grid can also index a curve header.
    ''' </summary>
    Public LAS_Matrix(1000, 500) As String
    Public LAS_CurveHeaders(500) As String
    Public NumSelected As Short
    Public LastUserSelectedRow As Integer
    Public CurrentCurveStyle As String
    Public Current_Y_ScalePos As Double
    ''' <summary>
    ''' The array holds eight entries, indices 0 through 7.
    ''' </summary>
    Public WellHeaderInfo(7) As String
    Public ColumnScaleText As String
    Public ScaleTextHeight As Double
    Public Samples_Meters(800) As Single
    Public Samples_Feet(800) As Single
    Public FileToEdit As String
    Public SkipDataPoint As Integer
    Public MultHoriz As Double
    Public TickYval As Double
    Public MainWellHeaderCaption As String
    Public BiostratArray_Count As Integer
    ''' <summary>
    ''' The array has 301 slots. BiostratArray_Count on the line above is a separate Integer that
    ''' the array itself does not maintain.
    ''' </summary>
    Public BiostratArray(300) As String
    Public CurrentMainGridRow As Short
    Public RightEdge As Double
    Public LeftEdge As Double
    Public BottomEdge As Double
    Public HeaderBoxHt As Double
    Public HeaderOnLevel3 As Boolean
    Public ImageYval As Double
    Public ImageXval As Double
    Public PlottingDistributions As Boolean
    Public NumWellsDrawn As Integer
    Public CurrentWellLeftEdge As Double
    ''' <summary>
    ''' The left and right edges of five wells are kept as ten separate fields rather than as an
    ''' array, so code must name a well's field pair directly instead of indexing by well number.
    ''' </summary>
    Public Well_1_LeftEdge As Double
    Public Well_1_RightEdge As Double
    Public Well_2_LeftEdge As Double
    Public Well_2_RightEdge As Double
    Public Well_3_LeftEdge As Double
    Public Well_3_RightEdge As Double
    Public Well_4_LeftEdge As Double
    Public Well_4_RightEdge As Double
    Public Well_5_LeftEdge As Double
    Public Well_5_RightEdge As Double
    Public DidPics As Boolean
    Public WellSpacer As Double
    Public AutoRunMode As Boolean
    ''' <summary>
    ''' The four corners are stored as separate X and Y fields, eight in all, in the same style as
    ''' the Box fields above.
    ''' </summary>
    Public Corner1X As Double
    Public Corner1Y As Double
    Public Corner2X As Double
    Public Corner2Y As Double
    Public Corner3X As Double
    Public Corner3Y As Double
    Public Corner4X As Double
    Public Corner4Y As Double
    Public NumLabelRows As Integer
    Public RotateLabelAngle As Double
End Module
