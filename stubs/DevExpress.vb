' Stand-in for the DevExpress WinForms controls that MainForm uses (DevExpress is not served here).
' Forms, message boxes, the ribbon, the status bar and the wait form hand on to Windows Forms;
' skins and look-and-feel are a renderer's work and only keep what they are given.
Namespace Global.DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
End Namespace

Namespace Global.DevExpress.Skins
    Public Class SkinManager
        Public Shared Sub EnableFormSkins()
        End Sub
        Public Shared Sub EnableMdiFormSkins()
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.UserSkins
    Public Class BonusSkins
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.LookAndFeel
    Public Class LookAndFeelHelper
        Public Shared Sub ForceDefaultLookAndFeelChanged()
        End Sub
    End Class

    Public Class UserLookAndFeel
        Public Property SkinName As String
    End Class

    Public Class DefaultLookAndFeel
        Inherits ComponentModel.Component
        Public Property EnableBonusSkins As Boolean
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Sub New(container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class

    Public Class XtraMessageBox
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class
End Namespace

Namespace Global.DevExpress.XtraWaitForm
    Public Class WaitForm
        Inherits Form
    End Class
End Namespace

Namespace Global.DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Inherits ComponentModel.Component
        Private ReadOnly parentForm As Form
        Private ReadOnly waitFormType As Type
        Private waitForm As Form
        ''' <summary>
        ''' Kept only: closing here never waits, whereas DevExpress waits this many milliseconds
        ''' before closing the wait form.
        ''' </summary>
        Public Property ClosingDelay As Integer

        ''' <summary>
        ''' fadeIn and fadeOut are ignored, so the wait form appears and closes without the fade
        ''' that DevExpress applies.
        ''' </summary>
        Public Sub New(parentForm As Form, waitFormType As Type, fadeIn As Boolean, fadeOut As Boolean)
            Me.parentForm = parentForm
            Me.waitFormType = waitFormType
        End Sub

        Public Sub ShowWaitForm()
            waitForm = CType(Activator.CreateInstance(waitFormType), Form)
            waitForm.StartPosition = FormStartPosition.CenterScreen
            ' Shown on the caller's thread and owned by parentForm, whereas DevExpress runs its
            ' wait form on a thread of its own.
            waitForm.Show(parentForm)
        End Sub

        ' Called from a worker thread too: the close runs on the thread that shows the form.
        Public Sub CloseWaitForm()
            waitForm.Invoke(New MethodInvoker(AddressOf waitForm.Close))
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraBars
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    ' A bar item is shown by one tool strip item, which the ribbon or the status bar holds.
    Public MustInherit Class BarItem
        Inherits ComponentModel.Component
        Friend ReadOnly Link As ToolStripItem
        Public Property Id As Integer
        Public Property Name As String
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Protected Sub New(link As ToolStripItem)
            Me.Link = link
            AddHandler link.Click, Sub() RaiseEvent ItemClick(Me, New ItemClickEventArgs())
        End Sub

        Public Property Caption As String
            Get
                Return Link.Text
            End Get
            Set(value As String)
                Link.Text = value
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return Link.Image
            End Get
            Set(value As Image)
                Link.Image = value
            End Set
        End Property
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Sub New()
            MyBase.New(New ToolStripButton())
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        ''' <summary>
        ''' Kept only: unlike DevExpress, it does not align the label's text.
        ''' </summary>
        Public Property TextAlignment As StringAlignment
        Public Sub New()
            MyBase.New(New ToolStripStatusLabel())
        End Sub
    End Class

    Public Class BarItemLinks
        Friend ReadOnly Items As IList
        Public Sub New(items As IList)
            Me.Items = items
        End Sub
        Public Sub Add(item As BarItem, Optional beginGroup As Boolean = False)
            If beginGroup Then Items.Add(New ToolStripSeparator())
            Items.Add(item.Link)
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraBars.Ribbon
    Public Enum RibbonControlStyle
        OfficeUniversal
    End Enum

    Public Enum ShowPageHeadersMode
        Hide
    End Enum

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean
    End Class

    Public Class RibbonPage
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPageGroup
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property ItemLinks As New BarItemLinks(New ArrayList())
    End Class

    ' The pages' groups are laid out as buttons, a separator between two groups, when the
    ' designer ends its initialization.
    Public Class RibbonControl
        Inherits ToolStrip
        Implements ComponentModel.ISupportInitialize
        Public Shadows ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property StatusBar As RibbonStatusBar
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property AllowMdiChildButtons As Boolean
        Public Property ShowApplicationButton As Utils.DefaultBoolean
        Public Property ShowCategoryInCaption As Boolean
        Public Property ShowExpandCollapseButton As Utils.DefaultBoolean
        Public Property ShowFullScreenButton As Utils.DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Runs the layout once: pages, groups or links added after EndInit never reach the strip,
        ''' while the DevExpress ribbon shows them as they are added.
        ''' </summary>
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            For Each page In Pages
                For Each group In page.Groups
                    If MyBase.Items.Count > 0 Then MyBase.Items.Add(New ToolStripSeparator())
                    For Each link As ToolStripItem In group.ItemLinks.Items
                        MyBase.Items.Add(link)
                    Next
                Next
            Next
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits StatusStrip
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinks(MyBase.Items)
    End Class
End Namespace
