' Stand-in for the VSTO runtime (Microsoft.Office.Tools, .Excel, .Ribbon): the add-in base class and what the
' loader does with it (AddInBase.Load), custom task panes, and ribbons built from tabs, groups and buttons.
Imports Microsoft.Office.Tools.Ribbon

Namespace Microsoft.Office.Tools

    ''' <summary>Office does not let an add-in's event handler break the host: an exception thrown by one is
    ''' written to standard error and the host carries on.</summary>
    Public Module HostEvents
        Public Sub Guard(raise As Action)
            Try
                raise()
            Catch ex As Exception
                Console.Error.WriteLine("add-in error: " & If(TypeOf ex Is System.Reflection.TargetInvocationException, ex.InnerException, ex).ToString())
            End Try
        End Sub

        ''' <summary>Calls each handler of an event on its own, so that one that throws does not keep the event from the others.</summary>
        Public Sub RaiseEach(handlers As [Delegate], ParamArray args As Object())
            If handlers Is Nothing Then Return
            For Each h In handlers.GetInvocationList()
                Guard(Sub() h.DynamicInvoke(args))
            Next
        End Sub
    End Module

    Public MustInherit Class AddInBase
        Implements IDisposable
        Private ReadOnly FactoryValue As Microsoft.Office.Tools.Excel.ApplicationFactory
        Private HostApp As Microsoft.Office.Interop.Excel.Application
        Private RibbonList As IRibbonExtension() = {}
        Private AutomationObject As Object

        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler

        Protected Sub New(factory As Microsoft.Office.Tools.Excel.ApplicationFactory, serviceProvider As IServiceProvider, primaryCookie As String, identifier As String)
            FactoryValue = factory
        End Sub

        ''' <summary>What Office's loader does for a VSTO add-in: initialise it on the host, ask for its ribbons and its
        ''' automation object, then raise Startup.</summary>
        Public Sub Load(app As Microsoft.Office.Interop.Excel.Application)
            HostApp = app
            Initialize()
            RibbonList = If(CreateRibbonObjects(), {})
            For Each r In RibbonList.OfType(Of RibbonBase)()
                FactoryValue.RibbonFactory.Ribbons.Add(r)
            Next
            AutomationObject = RequestComAddInAutomationService()
            app.COMAddIns.List.Add(New Microsoft.Office.Core.COMAddIn With {.Description = Me.GetType().Name, .ProgId = Me.GetType().FullName, .Object = AutomationObject})
            FinishInitialization()
            For Each r In RibbonList.OfType(Of RibbonBase)()
                r.RaiseLoad()
            Next
        End Sub

        ''' <summary>What the loader does when Excel closes: Shutdown, then the add-in is disposed.</summary>
        Public Sub Unload()
            OnShutdown()
            Dispose()
        End Sub

        Public ReadOnly Property RibbonObjects As IRibbonExtension()
            Get
                Return RibbonList
            End Get
        End Property

        Public ReadOnly Property TaskPaneCollections As List(Of CustomTaskPaneCollection)
            Get
                Return FactoryValue.TaskPaneCollections
            End Get
        End Property

        Public ReadOnly Property HostApplication As Microsoft.Office.Interop.Excel.Application
            Get
                Return HostApp
            End Get
        End Property

        Protected Overridable Sub Initialize()
        End Sub

        Protected Overridable Sub FinishInitialization()
        End Sub

        Protected Overridable Function CreateRibbonObjects() As IRibbonExtension()
            Return {}
        End Function

        Protected Overridable Function RequestComAddInAutomationService() As Object
            Return Nothing
        End Function

        Protected Overridable Sub OnStartup()
            HostEvents.RaiseEach(StartupEvent, Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnShutdown()
            HostEvents.RaiseEach(ShutdownEvent, Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Ignores the type and primaryCookie arguments and casts the stored host application to T,
        ''' whereas VSTO looks up the host item that matches that type and cookie.
        ''' </summary>
        Protected Function GetHostItem(Of T)(type As Type, primaryCookie As String) As T
            Return DirectCast(CObj(HostApp), T)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class CustomTaskPane
        Private VisibleValue As Boolean
        Private Dock As Microsoft.Office.Core.MsoCTPDockPosition = Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionRight
        Private WidthValue As Integer = 250
        Private HeightValue As Integer = 250
        Friend Owner As CustomTaskPaneCollection

        Public ReadOnly Property Control As UserControl
        Public ReadOnly Property Title As String
        Public ReadOnly Property Window As Object

        Public Event VisibleChanged As EventHandler
        Public Event DockPositionChanged As EventHandler

        Friend Sub New(control As UserControl, title As String, window As Object)
            Me.Control = control : Me.Title = title : Me.Window = window
        End Sub

        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                If value = VisibleValue Then Return
                VisibleValue = value
                HostEvents.RaiseEach(VisibleChangedEvent, Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DockPosition As Microsoft.Office.Core.MsoCTPDockPosition
            Get
                Return Dock
            End Get
            Set(value As Microsoft.Office.Core.MsoCTPDockPosition)
                If value = Dock Then Return
                Dock = value
                HostEvents.RaiseEach(DockPositionChangedEvent, Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Held as a plain value that nothing in this stub reads, so setting it restricts no
        ''' docking, unlike Office.
        ''' </summary>
        Public Property DockPositionRestrict As Object

        Public Property Width As Integer
            Get
                Return WidthValue
            End Get
            Set(value As Integer)
                WidthValue = value
                HostEvents.RaiseEach(DockPositionChangedEvent, Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return HeightValue
            End Get
            Set(value As Integer)
                HeightValue = value
                HostEvents.RaiseEach(DockPositionChangedEvent, Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub Dispose()
            If Owner IsNot Nothing Then Owner.Remove(Me)
        End Sub
    End Class

    Public Class CustomTaskPaneCollection
        Implements IEnumerable
        Friend ReadOnly List As New List(Of CustomTaskPane)

        ''' <summary>Stand-in event: a pane was added or removed, so the window can dock it.</summary>
        Public Event PanesChanged As EventHandler

        Public Function Add(control As UserControl, title As String) As CustomTaskPane
            Return Add(control, title, Nothing)
        End Function

        Public Function Add(control As UserControl, title As String, window As Object) As CustomTaskPane
            Dim p As New CustomTaskPane(control, title, window) With {.Owner = Me}
            List.Add(p)
            RaiseEvent PanesChanged(Me, EventArgs.Empty)
            Return p
        End Function

        Public Function Remove(customTaskPane As CustomTaskPane) As Boolean
            Dim r = List.Remove(customTaskPane)
            RaiseEvent PanesChanged(Me, EventArgs.Empty)
            Return r
        End Function

        Public Sub RemoveAt(index As Integer)
            Remove(List(index))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As CustomTaskPane
            Get
                Return List(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function

        Public Sub Dispose()
        End Sub
    End Class
End Namespace

Namespace Microsoft.Office.Tools.Excel
    ''' <summary>What Globals.Factory hands out: the ribbon factory and the task-pane collections.</summary>
    Public Class ApplicationFactory
        Friend ReadOnly RibbonFactory As New RibbonFactory
        Friend ReadOnly TaskPaneCollections As New List(Of Microsoft.Office.Tools.CustomTaskPaneCollection)

        Public Function GetRibbonFactory() As RibbonFactory
            Return RibbonFactory
        End Function

        Public Function CreateCustomTaskPaneCollection(host As Object, serviceProvider As IServiceProvider, primaryCookie As String, identifier As String, container As Object) As Microsoft.Office.Tools.CustomTaskPaneCollection
            Dim c As New Microsoft.Office.Tools.CustomTaskPaneCollection
            TaskPaneCollections.Add(c)
            Return c
        End Function
    End Class
End Namespace

Namespace Microsoft.Office.Tools.Ribbon
    Public Interface IRibbonExtension
    End Interface

    Public Class RibbonControlEventArgs
        Inherits EventArgs
        Public ReadOnly Property Control As RibbonControl
        Public Sub New(control As RibbonControl)
            Me.Control = control
        End Sub
    End Class

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub RibbonControlEventHandler(sender As Object, e As RibbonControlEventArgs)
    Public Delegate Sub RibbonUIEventHandler(sender As Object, e As RibbonUIEventArgs)

    Public MustInherit Class RibbonComponent
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Sub SuspendLayout()
        End Sub
        Public Sub ResumeLayout(Optional performLayout As Boolean = True)
        End Sub
        Public Sub PerformLayout()
        End Sub
    End Class

    Public MustInherit Class RibbonControl
        Inherits RibbonComponent
        ''' <summary>Stand-in event: a property that the window shows has changed.</summary>
        Public Event Changed As EventHandler
        Private LabelValue As String = ""
        Private EnabledValue As Boolean = True
        Private VisibleValue As Boolean = True
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Property Label As String
            Get
                Return LabelValue
            End Get
            Set(value As String)
                LabelValue = value : OnChanged()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return EnabledValue
            End Get
            Set(value As Boolean)
                EnabledValue = value : OnChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value : OnChanged()
            End Set
        End Property
        Public Property ScreenTip As String = ""
        Public Property SuperTip As String = ""
        Public Property KeyTip As String = ""
    End Class

    Public Class RibbonButton
        Inherits RibbonControl
        Public Event Click As RibbonControlEventHandler
        Public Property Image As Image
        Public Property ShowImage As Boolean
        Public Property ShowLabel As Boolean = True
        Public Property OfficeImageId As String = ""
        Public Property ControlSize As Object
        Public Property Description As String = ""
        ''' <summary>Stand-in extra: a click, as the window (or a test) makes it.</summary>
        Public Sub PerformClick()
            If Enabled Then HostEvents.RaiseEach(ClickEvent, Me, New RibbonControlEventArgs(Me))
        End Sub
    End Class

    Public Class RibbonToggleButton
        Inherits RibbonControl
        Private CheckedValue As Boolean
        Public Event Click As RibbonControlEventHandler
        Public Property Image As Image
        Public Property ShowImage As Boolean
        Public Property OfficeImageId As String = ""
        Public Property ControlSize As Object
        Public Property Checked As Boolean
            Get
                Return CheckedValue
            End Get
            Set(value As Boolean)
                CheckedValue = value : OnChanged()
            End Set
        End Property
        ''' <summary>Stand-in extra: a click toggles Checked, then raises Click.</summary>
        Public Sub PerformClick()
            If Not Enabled Then Return
            Checked = Not Checked
            HostEvents.RaiseEach(ClickEvent, Me, New RibbonControlEventArgs(Me))
        End Sub
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonControl
        Private CheckedValue As Boolean
        Public Event Click As RibbonControlEventHandler
        Public Property Checked As Boolean
            Get
                Return CheckedValue
            End Get
            Set(value As Boolean)
                CheckedValue = value : OnChanged()
            End Set
        End Property
        Public Sub PerformClick()
            If Not Enabled Then Return
            Checked = Not Checked
            HostEvents.RaiseEach(ClickEvent, Me, New RibbonControlEventArgs(Me))
        End Sub
    End Class

    Public Class RibbonSeparator
        Inherits RibbonControl
    End Class

    Public Class RibbonLabel
        Inherits RibbonControl
    End Class

    Public Class RibbonMenu
        Inherits RibbonControl
        Public ReadOnly Property Items As New List(Of RibbonControl)
        Public Property Image As Image
        Public Property ShowImage As Boolean
        Public Property ControlSize As Object
        Public Property Dynamic As Boolean
    End Class

    Public Class RibbonBox
        Inherits RibbonControl
        Public ReadOnly Property Items As New List(Of RibbonControl)
        Public Property BoxStyle As Object
    End Class

    ''' <summary>A group of controls; like VSTO's, it has Visible and Label but no Enabled.</summary>
    Public Class RibbonGroup
        Inherits RibbonComponent
        Public Event Changed As EventHandler
        Private VisibleValue As Boolean = True
        Public Property Label As String = ""
        Public ReadOnly Property Items As New List(Of RibbonControl)
        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property DialogLauncher As Object
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent
        Public Property Label As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
        Public Property ControlId As Object
        Public Property Position As Object
    End Class

    Public Class RibbonFactory
        Friend ReadOnly Ribbons As New List(Of RibbonBase)
        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab
        End Function
        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup
        End Function
        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton
        End Function
        Public Function CreateRibbonToggleButton() As RibbonToggleButton
            Return New RibbonToggleButton
        End Function
        Public Function CreateRibbonCheckBox() As RibbonCheckBox
            Return New RibbonCheckBox
        End Function
        Public Function CreateRibbonSeparator() As RibbonSeparator
            Return New RibbonSeparator
        End Function
        Public Function CreateRibbonLabel() As RibbonLabel
            Return New RibbonLabel
        End Function
        Public Function CreateRibbonMenu() As RibbonMenu
            Return New RibbonMenu
        End Function
        Public Function CreateRibbonBox() As RibbonBox
            Return New RibbonBox
        End Function
    End Class

    Public MustInherit Class RibbonBase
        Inherits RibbonComponent
        Implements IRibbonExtension
        Public ReadOnly Property Factory As RibbonFactory
        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public Property RibbonType As String = ""
        Public Event Load As RibbonUIEventHandler
        Protected Sub New(factory As RibbonFactory)
            Me.Factory = factory
        End Sub
        Friend Sub RaiseLoad()
            HostEvents.RaiseEach(LoadEvent, Me, New RibbonUIEventArgs)
        End Sub
    End Class

    Public Class RibbonCollectionBase
        Private ReadOnly Factory As RibbonFactory
        Protected Sub New(factory As RibbonFactory)
            Me.Factory = factory
        End Sub
        Protected Function GetRibbon(Of T As RibbonBase)() As T
            Return Factory.Ribbons.OfType(Of T)().FirstOrDefault()
        End Function
    End Class
End Namespace
