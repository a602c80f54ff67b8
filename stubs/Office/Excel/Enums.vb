' Stand-in for Excel's constants (Microsoft.Office.Interop.Excel): the enumerations that the add-in names,
' with Excel's documented values.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlDirection
        xlDown = -4121
        xlToLeft = -4159
        xlToRight = -4161
        xlUp = -4162
    End Enum
    Public Enum XlReferenceStyle
        xlA1 = 1
        xlR1C1 = -4150
    End Enum
    Public Enum XlSheetVisibility
        xlSheetVisible = -1
        xlSheetHidden = 0
        xlSheetVeryHidden = 2
    End Enum
    Public Enum XlLineStyle
        xlContinuous = 1
        xlDash = -4115
        xlDashDot = 4
        xlDashDotDot = 5
        xlDot = -4118
        xlDouble = -4119
        xlLineStyleNone = -4142
        xlSlantDashDot = 13
    End Enum
    Public Enum XlBorderWeight
        xlHairline = 1
        xlThin = 2
        xlMedium = -4138
        xlThick = 4
    End Enum
    Public Enum XlBordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
    End Enum
    Public Enum XlConstants
        xlAll = -4104
        xlAutomatic = -4105
        xlBottom = -4107
        xlCenter = -4108
        xlDistributed = -4117
        xlGeneral = 1
        xlJustify = -4130
        xlLeft = -4131
        xlNone = -4142
        xlNormal = -4143
        xlRight = -4152
        xlSolid = 1
        xlTop = -4160
        xlFixedValue = 1
    End Enum
    Public Enum Constants
        xlAll = -4104
        xlAutomatic = -4105
        xlBottom = -4107
        xlCenter = -4108
        xlDistributed = -4117
        xlGeneral = 1
        xlJustify = -4130
        xlLeft = -4131
        xlNone = -4142
        xlNormal = -4143
        xlRight = -4152
        xlSolid = 1
        xlTop = -4160
    End Enum
    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignCenterAcrossSelection = 7
        xlHAlignDistributed = -4117
        xlHAlignFill = 5
        xlHAlignGeneral = 1
        xlHAlignJustify = -4130
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum
    Public Enum XlVAlign
        xlVAlignBottom = -4107
        xlVAlignCenter = -4108
        xlVAlignDistributed = -4117
        xlVAlignJustify = -4130
        xlVAlignTop = -4160
    End Enum
    Public Enum XlPasteType
        xlPasteAll = -4104
        xlPasteAllExceptBorders = 7
        xlPasteColumnWidths = 8
        xlPasteComments = -4144
        xlPasteFormats = -4122
        xlPasteFormulas = -4123
        xlPasteFormulasAndNumberFormats = 11
        xlPasteValidation = 6
        xlPasteValues = -4163
        xlPasteValuesAndNumberFormats = 12
    End Enum
    Public Enum XlPasteSpecialOperation
        xlPasteSpecialOperationNone = -4142
        xlPasteSpecialOperationAdd = 2
        xlPasteSpecialOperationSubtract = 3
        xlPasteSpecialOperationMultiply = 4
        xlPasteSpecialOperationDivide = 5
    End Enum
    Public Enum XlYesNoGuess
        xlGuess = 0
        xlYes = 1
        xlNo = 2
    End Enum
    Public Enum XlPlacement
        xlMoveAndSize = 1
        xlMove = 2
        xlFreeFloating = 3
    End Enum
    Public Enum XlPageOrientation
        xlPortrait = 1
        xlLandscape = 2
    End Enum
    Public Enum XlLookAt
        xlWhole = 1
        xlPart = 2
    End Enum
    Public Enum XlFindLookIn
        xlFormulas = -4123
        xlValues = -4163
        xlComments = -4144
    End Enum
    Public Enum XlSearchOrder
        xlByRows = 1
        xlByColumns = 2
    End Enum
    Public Enum XlSearchDirection
        xlNext = 1
        xlPrevious = 2
    End Enum
    Public Enum XlFileFormat
        xlAddIn = 18
        xlCSV = 6
        xlCurrentPlatformText = -4158
        xlExcel8 = 56
        xlExcel12 = 50
        xlHtml = 44
        xlOpenXMLAddIn = 55
        xlOpenXMLTemplate = 54
        xlOpenXMLWorkbook = 51
        xlOpenXMLWorkbookMacroEnabled = 52
        xlTemplate = 17
        xlTextWindows = 20
        xlUnicodeText = 42
        xlWorkbookDefault = 51
        xlWorkbookNormal = -4143
    End Enum
    Public Enum XlFileAccess
        xlReadOnly = 3
        xlReadWrite = 2
    End Enum
    Public Enum XlCellType
        xlCellTypeAllFormatConditions = -4172
        xlCellTypeAllValidation = -4174
        xlCellTypeBlanks = 4
        xlCellTypeComments = -4144
        xlCellTypeConstants = 2
        xlCellTypeFormulas = -4123
        xlCellTypeLastCell = 11
        xlCellTypeSameFormatConditions = -4173
        xlCellTypeSameValidation = -4175
        xlCellTypeVisible = 12
    End Enum
    Public Enum XlSpecialCellsValue
        xlNumbers = 1
        xlTextValues = 2
        xlLogical = 4
        xlErrors = 16
    End Enum
    Public Enum XlAutoFilterOperator
        xlAnd = 1
        xlOr = 2
        xlTop10Items = 3
        xlBottom10Items = 4
        xlTop10Percent = 5
        xlBottom10Percent = 6
        xlFilterValues = 7
        xlFilterCellColor = 8
        xlFilterFontColor = 9
        xlFilterIcon = 10
        xlFilterDynamic = 11
    End Enum
    Public Enum XlDeleteShiftDirection
        xlShiftToLeft = -4159
        xlShiftUp = -4162
    End Enum
    Public Enum XlInsertShiftDirection
        xlShiftDown = -4121
        xlShiftToRight = -4161
    End Enum
    Public Enum XlInsertFormatOrigin
        xlFormatFromLeftOrAbove = 0
        xlFormatFromRightOrBelow = 1
    End Enum
    Public Enum XlSortOrder
        xlAscending = 1
        xlDescending = 2
    End Enum
    Public Enum XlSortOrientation
        xlSortColumns = 1
        xlSortRows = 2
    End Enum
    Public Enum XlSortMethod
        xlPinYin = 1
        xlStroke = 2
    End Enum
    Public Enum XlCalculation
        xlCalculationAutomatic = -4105
        xlCalculationManual = -4135
        xlCalculationSemiautomatic = 2
    End Enum
    Public Enum XlWindowState
        xlMaximized = -4137
        xlMinimized = -4140
        xlNormal = -4143
    End Enum
    Public Enum XlSheetType
        xlChart = -4109
        xlDialogSheet = -4116
        xlExcel4IntlMacroSheet = 4
        xlExcel4MacroSheet = 3
        xlWorksheet = -4167
    End Enum
    Public Enum XlWBATemplate
        xlWBATChart = -4109
        xlWBATWorksheet = -4167
    End Enum
    Public Enum XlCutCopyMode
        xlCopy = 1
        xlCut = 2
    End Enum
    Public Enum XlUnderlineStyle
        xlUnderlineStyleNone = -4142
        xlUnderlineStyleSingle = 2
        xlUnderlineStyleDouble = -4119
        xlUnderlineStyleSingleAccounting = 4
        xlUnderlineStyleDoubleAccounting = 5
    End Enum
    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
        xlColorIndexNone = -4142
    End Enum
    ''' <summary>
    ''' Excel's XlPattern also has hatch and grey fills such as xlPatternGray50 and
    ''' xlPatternChecker. This stub names only these three values, so code that refers to any other
    ''' pattern will not compile against it.
    ''' </summary>
    Public Enum XlPattern
        xlPatternAutomatic = -4105
        xlPatternNone = -4142
        xlPatternSolid = 1
    End Enum
    ''' <summary>
    ''' Excel's XlPaperSize has many more sizes, such as envelopes and xlPaperA4Small. Only these
    ''' seven are defined here, with the same numbers Excel uses.
    ''' </summary>
    Public Enum XlPaperSize
        xlPaperLetter = 1
        xlPaperLegal = 5
        xlPaperA3 = 8
        xlPaperA4 = 9
        xlPaperA5 = 11
        xlPaperB4 = 12
        xlPaperB5 = 13
    End Enum
    Public Enum XlOrder
        xlDownThenOver = 1
        xlOverThenDown = 2
    End Enum
    Public Enum XlPageBreak
        xlPageBreakAutomatic = -4105
        xlPageBreakManual = -4135
        xlPageBreakNone = -4142
    End Enum
    Public Enum XlFixedFormatType
        xlTypePDF = 0
        xlTypeXPS = 1
    End Enum
    Public Enum XlLink
        xlExcelLinks = 1
        xlOLELinks = 2
        xlPublishers = 5
        xlSubscribers = 6
    End Enum
    Public Enum XlLinkType
        xlLinkTypeExcelLinks = 1
        xlLinkTypeOLELinks = 2
    End Enum
    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
        xlShared = 2
        xlExclusive = 3
    End Enum
    Public Enum XlMousePointer
        xlDefault = -4143
        xlNorthwestArrow = 1
        xlWait = 2
        xlIBeam = 3
    End Enum
    Public Enum XlCVError
        xlErrDiv0 = 2007
        xlErrNA = 2042
        xlErrName = 2029
        xlErrNull = 2000
        xlErrNum = 2036
        xlErrRef = 2023
        xlErrValue = 2015
    End Enum
    Public Enum XlCopyPictureFormat
        xlBitmap = 2
        xlPicture = -4147
    End Enum
    Public Enum XlPictureAppearance
        xlScreen = 1
        xlPrinter = 2
    End Enum
    Public Enum XlRowCol
        xlRows = 1
        xlColumns = 2
    End Enum
    Public Enum XlPrintLocation
        xlPrintNoComments = -4142
        xlPrintSheetEnd = 1
        xlPrintInPlace = 16
    End Enum
    Public Enum XlUpdateLinks
        xlUpdateLinksUserSetting = 1
        xlUpdateLinksNever = 2
        xlUpdateLinksAlways = 3
    End Enum
    Public Enum XlSheetMode
        xlNormalView = 1
    End Enum
End Namespace
