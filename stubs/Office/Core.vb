' Stand-in for Office's shared library (Microsoft.Office.Core): enumerations, document properties, command bars,
' COM add-ins and the file dialog, which opens WinForms' own file and folder pickers.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Core
    Public Enum MsoTriState
        msoCTrue = 1
        msoFalse = 0
        msoMixed = -2
        msoTriStateToggle = -3
        msoTrue = -1
    End Enum
    Public Enum XlConstants
        xlCenter = -4108
        xlLeft = -4131
        xlNone = -4142
        xlRight = -4152
    End Enum
    Public Enum MsoShapeType
        msoAutoShape = 1
        msoCallout = 2
        msoChart = 3
        msoComment = 4
        msoFreeform = 5
        msoGroup = 6
        msoEmbeddedOLEObject = 7
        msoFormControl = 8
        msoLine = 9
        msoLinkedOLEObject = 10
        msoLinkedPicture = 11
        msoOLEControlObject = 12
        msoPicture = 13
        msoPlaceholder = 14
        msoTextEffect = 15
        msoMedia = 16
        msoTextBox = 17
    End Enum
    Public Enum MsoAutoShapeType
        msoShapeRectangle = 1
        msoShapeDiamond = 4
        msoShapeRoundedRectangle = 5
        msoShapeOctagon = 6
        msoShapeHexagon = 10
        msoShapeCan = 13
        msoShapeFoldedCorner = 16
        msoShapeSmileyFace = 17
        msoShapeHeart = 21
        msoShapePlaque = 28
        msoShapeRightArrow = 33
        msoShapeFlowchartDocument = 67
        msoShapeFlowchartSequentialAccessStorage = 87
        msoShape8pointStar = 93
        msoShape16pointStar = 94
        msoShape24pointStar = 95
        msoShape5pointStar = 92
        msoShapeVerticalScroll = 101
        msoShapeHorizontalScroll = 102
        msoShapeWave = 103
        msoShapeDoubleWave = 104
        msoShapeRoundedRectangularCallout = 106
        msoShapeCloudCallout = 108
        msoShapeOval = 9
    End Enum
    Public Enum MsoCTPDockPosition
        msoCTPDockPositionLeft = 0
        msoCTPDockPositionTop = 1
        msoCTPDockPositionRight = 2
        msoCTPDockPositionBottom = 3
        msoCTPDockPositionFloating = 4
    End Enum
    Public Enum MsoFileDialogType
        msoFileDialogOpen = 1
        msoFileDialogSaveAs = 2
        msoFileDialogFilePicker = 3
        msoFileDialogFolderPicker = 4
    End Enum
    Public Enum MsoScaleFrom
        msoScaleFromTopLeft = 0
        msoScaleFromMiddle = 1
        msoScaleFromBottomRight = 2
    End Enum
    Public Enum MsoDocProperties
        msoPropertyTypeNumber = 1
        msoPropertyTypeBoolean = 2
        msoPropertyTypeDate = 3
        msoPropertyTypeString = 4
        msoPropertyTypeFloat = 5
    End Enum
    Public Enum MsoZOrderCmd
        msoBringToFront = 0
        msoSendToBack = 1
        msoBringForward = 2
        msoSendBackward = 3
    End Enum
    Public Enum MsoTextOrientation
        msoTextOrientationHorizontal = 1
        msoTextOrientationUpward = 2
        msoTextOrientationDownward = 3
        msoTextOrientationVertical = 5
    End Enum
    Public Enum MsoPresetTextEffect
        msoTextEffect1 = 0
        msoTextEffect2 = 1
        msoTextEffect3 = 2
    End Enum
    Public Enum MsoControlType
        msoControlButton = 1
        msoControlPopup = 10
    End Enum
    Public Enum MsoButtonStyle
        msoButtonAutomatic = 0
        msoButtonIcon = 1
        msoButtonCaption = 2
        msoButtonIconAndCaption = 3
    End Enum

    Public Class DocumentProperty
        Friend Owner As DocumentProperties
        Public Property Name As String
        Public Property Value As Object
        Public Property Type As MsoDocProperties = MsoDocProperties.msoPropertyTypeString
        Public Property LinkToContent As Boolean
        Public Sub Delete()
            Owner.List.Remove(Me)
        End Sub
    End Class

    Public Class DocumentProperties
        Implements IEnumerable
        Friend ReadOnly List As New List(Of DocumentProperty)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As DocumentProperty
            Get
                If TypeOf Index Is String Then
                    Dim p = List.FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If p Is Nothing Then Throw New ArgumentException("No document property is named " & CStr(Index) & ".")
                    Return p
                End If
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public Function Add(Name As String, LinkToContent As Boolean, Optional Type As Object = Nothing, Optional Value As Object = Nothing, Optional LinkSource As Object = Nothing) As DocumentProperty
            If List.Any(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase)) Then Throw New COMException("A property named " & Name & " already exists.")
            Dim p As New DocumentProperty With {.Owner = Me, .Name = Name, .LinkToContent = LinkToContent, .Value = Value}
            If Type IsNot Nothing AndAlso Not TypeOf Type Is System.Reflection.Missing Then p.Type = CType(CInt(Type), MsoDocProperties)
            List.Add(p)
            Return p
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    Public Class CommandBarControl
        Public Property Caption As String = ""
        Public Property Tag As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property OnAction As String = ""
        Public Property BeginGroup As Boolean
        Public Property FaceId As Integer
        Public Property Style As MsoButtonStyle
        Public Property Id As Integer
        Friend Parent As CommandBarControls
        ''' <summary>
        ''' Does nothing in this stub for every control but a CommandBarButton, whereas Office runs
        ''' the command or macro assigned to the control.
        ''' </summary>
        Public Overridable Sub Execute()
        End Sub
        Public Sub Delete(Optional Temporary As Object = Nothing)
            If Parent IsNot Nothing Then Parent.List.Remove(Me)
        End Sub
    End Class

    Public Delegate Sub _CommandBarButtonEvents_ClickEventHandler(Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

    Public Class CommandBarButton
        Inherits CommandBarControl
        Public Event Click As _CommandBarButtonEvents_ClickEventHandler
        Public Property Picture As Object
        Public Overrides Sub Execute()
            Dim cancel = False
            RaiseEvent Click(Me, cancel)
        End Sub
    End Class

    Public Class CommandBarControls
        Implements IEnumerable
        Friend ReadOnly List As New List(Of CommandBarControl)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As CommandBarControl
            Get
                If TypeOf Index Is String Then Return List.First(Function(c) c.Caption = CStr(Index))
                Return List(CInt(Index) - 1)
            End Get
        End Property
        ''' <summary>
        ''' Every argument is ignored in this stub and a CommandBarButton is always appended at the
        ''' end, whereas Office creates the control type asked for, such as a popup for
        ''' msoControlPopup or a built-in control for Id, and inserts it before the Before position.
        ''' </summary>
        Public Function Add(Optional Type As Object = Nothing, Optional Id As Object = Nothing, Optional Parameter As Object = Nothing, Optional Before As Object = Nothing, Optional Temporary As Object = Nothing) As CommandBarControl
            Dim c As New CommandBarButton With {.Parent = Me}
            List.Add(c)
            Return c
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    Public Class CommandBar
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Controls As New CommandBarControls
        ''' <summary>
        ''' Only Tag is matched in this stub, and with no Tag the first control is returned; Type,
        ''' Id, Visible and Recursive are ignored, whereas Office filters by each of them.
        ''' </summary>
        Public Function FindControl(Optional Type As Object = Nothing, Optional Id As Object = Nothing, Optional Tag As Object = Nothing, Optional Visible As Object = Nothing, Optional Recursive As Object = Nothing) As CommandBarControl
            Return Controls.List.FirstOrDefault(Function(c) (Tag Is Nothing OrElse TypeOf Tag Is System.Reflection.Missing OrElse c.Tag = CStr(Tag)))
        End Function
        ''' <summary>
        ''' Empty in this stub, so the bar stays in CommandBars, whereas Office deletes a custom
        ''' command bar.
        ''' </summary>
        Public Sub Delete()
        End Sub
    End Class

    Public Class CommandBars
        Implements IEnumerable
        Private ReadOnly List As New List(Of CommandBar) From {New CommandBar With {.Name = "Cell"}, New CommandBar With {.Name = "Worksheet Menu Bar"}}
        Default Public ReadOnly Property Item(Index As Object) As CommandBar
            Get
                If TypeOf Index Is String Then
                    Dim b = List.FirstOrDefault(Function(x) x.Name = CStr(Index))
                    ' An unknown name creates and keeps a new bar in this stub, whereas Office
                    ' raises an error for a command bar that does not exist.
                    If b Is Nothing Then b = New CommandBar With {.Name = CStr(Index)} : List.Add(b)
                    Return b
                End If
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Function Add(Optional Name As Object = Nothing, Optional Position As Object = Nothing, Optional MenuBar As Object = Nothing, Optional Temporary As Object = Nothing) As CommandBar
            Dim b As New CommandBar With {.Name = CStr(If(Name, "Custom"))}
            List.Add(b)
            Return b
        End Function
        Public Function FindControl(Optional Type As Object = Nothing, Optional Id As Object = Nothing, Optional Tag As Object = Nothing, Optional Visible As Object = Nothing) As CommandBarControl
            For Each b In List
                Dim c = b.FindControl(Type, Id, Tag, Visible)
                If c IsNot Nothing Then Return c
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Empty in this stub, whereas Office runs the built-in command named by idMso.
        ''' </summary>
        Public Sub ExecuteMso(idMso As String)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class COMAddIn
        Public Property Description As String = ""
        Public Property ProgId As String = ""
        Public Property Connect As Boolean = True
        Public Property [Object] As Object
    End Class

    Public Class COMAddIns
        Implements IEnumerable
        Friend ReadOnly List As New List(Of COMAddIn)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As COMAddIn
            Get
                If TypeOf Index Is String Then Return List.First(Function(a) a.ProgId = CStr(Index) OrElse a.Description = CStr(Index))
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class FileDialogFilter
        Public Property Description As String
        Public Property Extensions As String
    End Class

    Public Class FileDialogFilters
        Implements IEnumerable
        Friend ReadOnly List As New List(Of FileDialogFilter)
        Public Function Add(Description As String, Extensions As String, Optional Position As Object = Nothing) As FileDialogFilter
            Dim f As New FileDialogFilter With {.Description = Description, .Extensions = Extensions}
            List.Add(f)
            Return f
        End Function
        Public Sub Clear()
            List.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As FileDialogFilter
            Get
                Return List(Index - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class FileDialogSelectedItems
        Implements IEnumerable
        Friend ReadOnly List As New List(Of String)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As String
            Get
                Return List(Index - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    ''' <summary>Application.FileDialog: shows WinForms' pickers; Show answers -1 when the user chose, 0 on cancel.</summary>
    Public Class FileDialog
        Private ReadOnly Kind As MsoFileDialogType
        Public Property Title As String = ""
        Public Property AllowMultiSelect As Boolean
        Public Property InitialFileName As String = ""
        Public Property ButtonName As String = ""
        Public Property FilterIndex As Integer = 1
        Public ReadOnly Property Filters As New FileDialogFilters
        Public ReadOnly Property SelectedItems As New FileDialogSelectedItems
        Public ReadOnly Property DialogType As MsoFileDialogType
            Get
                Return Kind
            End Get
        End Property
        Public Sub New(kind As MsoFileDialogType)
            Me.Kind = kind
        End Sub
        Public Function Show() As Integer
            SelectedItems.List.Clear()
            If Kind = MsoFileDialogType.msoFileDialogFolderPicker Then
                Using d As New FolderBrowserDialog
                    d.Description = Title
                    If InitialFileName <> "" Then d.SelectedPath = InitialFileName
                    If d.ShowDialog() <> DialogResult.OK Then Return 0
                    SelectedItems.List.Add(d.SelectedPath)
                End Using
                Return -1
            End If
            Dim d2 As System.Windows.Forms.FileDialog
            ' ButtonName is never read in this stub, whereas Office shows it on the dialog's
            ' action button.
            If Kind = MsoFileDialogType.msoFileDialogSaveAs Then d2 = New SaveFileDialog Else d2 = New OpenFileDialog With {.Multiselect = AllowMultiSelect}
            Using d2
                d2.Title = Title
                If Filters.Count > 0 Then d2.Filter = String.Join("|", Filters.List.Select(Function(f) f.Description & "|" & f.Extensions))
                d2.FilterIndex = FilterIndex
                If InitialFileName <> "" Then
                    If System.IO.Directory.Exists(InitialFileName) Then d2.InitialDirectory = InitialFileName Else d2.FileName = InitialFileName
                End If
                If d2.ShowDialog() <> DialogResult.OK Then Return 0
                SelectedItems.List.AddRange(d2.FileNames)
            End Using
            Return -1
        End Function
        ''' <summary>
        ''' Empty in this stub, whereas Office carries out the dialog's action on the chosen items,
        ''' opening files for msoFileDialogOpen and saving for msoFileDialogSaveAs.
        ''' </summary>
        Public Sub Execute()
        End Sub
    End Class
End Namespace
