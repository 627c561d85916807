' Stand-in for the DevExpress XtraBars ribbon (not served by any registry here): a small working
' replacement built on Windows Forms, with only the members that RibbonForm1 uses.
Namespace DevExpress.XtraBars
    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Class BarShortcut
        Public ReadOnly Key As Keys

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItem)

        Public Overloads Sub Add(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Add(item)
        End Sub
    End Class

    ''' <summary>An item of the ribbon or status bar; View is the control that shows its link.</summary>
    Public MustInherit Class BarItem
        Inherits Component
        Private captionText As String = ""
        Private isEnabled As Boolean = True
        Private view As Control
        Private tips As ToolTip

        Public Property Id As Integer
        Public Property Name As String
        Public Property ItemShortcut As BarShortcut
        Public Property Alignment As BarItemLinkAlignment
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return captionText
            End Get
            Set(ByVal value As String)
                captionText = value
                ShowState()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return isEnabled
            End Get
            Set(ByVal value As Boolean)
                isEnabled = value
                ShowState()
            End Set
        End Property

        Protected MustOverride Function NewView() As Control

        Protected Overridable ReadOnly Property ShowsCaption As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Function CreateView(ByVal tips As ToolTip) As Control
            Me.tips = tips
            view = NewView()
            view.Name = Name
            AddHandler view.Click, Sub() PerformClick()
            ShowState()
            Return view
        End Function

        Private Sub ShowState()
            If view Is Nothing Then Return
            If view.InvokeRequired Then
                view.BeginInvoke(New MethodInvoker(AddressOf ShowState))
                Return
            End If
            view.Text = If(ShowsCaption, captionText, "")
            view.Enabled = isEnabled
            tips.SetToolTip(view, captionText)
        End Sub

        Friend Sub PerformClick()
            If isEnabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property Glyph As Image
        Public Property RibbonStyle As Ribbon.RibbonItemStyles

        Friend ReadOnly Property Large As Boolean
            Get
                Return (RibbonStyle And Ribbon.RibbonItemStyles.Large) <> 0
            End Get
        End Property

        Protected Overrides ReadOnly Property ShowsCaption As Boolean
            Get
                Return RibbonStyle <> Ribbon.RibbonItemStyles.SmallWithoutText
            End Get
        End Property

        Protected Overrides Function NewView() As Control
            Return New Button With {.Image = Glyph, .FlatStyle = FlatStyle.Flat, .AutoSize = ShowsCaption, .Size = New Size(28, 24),
                .TextImageRelation = If(Large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)}
        End Function
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property Width As Integer

        Protected Overrides Function NewView() As Control
            Return New Label With {.AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(0, 4, 0, 4)}
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    <Flags()> Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Class RibbonPage
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class RibbonPageGroup
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Name As String
    End Class

    ''' <summary>The form: Ribbon docks at the top, StatusBar at the bottom; item shortcuts work anywhere in it.</summary>
    Public Class RibbonForm
        Inherits Form
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public Property AllowFormGlass As Utils.DefaultBoolean

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Dim item = Ribbon.Items.FirstOrDefault(Function(i) i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = keyData)
            If item Is Nothing OrElse Not item.Enabled Then Return MyBase.ProcessCmdKey(msg, keyData)
            item.PerformClick()
            Return True
        End Function
    End Class

    ''' <summary>Shows the form's title, the selected page's caption and its groups' item links,
    ''' in columns of three rows; a large button takes a whole column, and no button is put
    ''' under a control of the form that lies over the ribbon.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private Const Top0 As Integer = 56, RowHeight As Integer = 26, Rows As Integer = 3
        Private ReadOnly tips As New ToolTip

        Public Property ApplicationButtonText As String
        Public Property ApplicationIcon As Bitmap
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property MaxItemId As Integer
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        Public Property SelectedPage As RibbonPage
        Public Property StatusBar As RibbonStatusBar

        Public Sub New()
            Dock = DockStyle.Top
            BackColor = Color.FromArgb(214, 228, 245)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim overlays = Parent.Controls.Cast(Of Control)().Where(Function(c) c IsNot Me AndAlso c.Dock = DockStyle.None).ToList()
            Dim x = 6, row = 0, width = 0
            For Each item In SelectedPage.Groups.SelectMany(Function(g) g.ItemLinks)
                Dim view = item.CreateView(tips)
                Dim size = If(view.AutoSize, view.GetPreferredSize(Drawing.Size.Empty), view.Size)
                Dim button = TryCast(item, BarButtonItem)
                Dim large = button IsNot Nothing AndAlso button.Large
                Do
                    If row = Rows OrElse (large AndAlso row > 0) Then
                        x += width + 4
                        row = 0
                        width = 0
                    End If
                    If large Then
                        view.Bounds = New Rectangle(x, Top0, size.Width, RowHeight * Rows)
                        row = Rows
                    Else
                        view.Bounds = New Rectangle(x, Top0 + row * RowHeight, size.Width, RowHeight)
                        row += 1
                    End If
                Loop While button IsNot Nothing AndAlso overlays.Any(Function(c) c.Bounds.IntersectsWith(view.Bounds))
                view.AutoSize = False
                width = Math.Max(width, view.Width)
                Controls.Add(view)
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ApplicationIcon IsNot Nothing Then e.Graphics.DrawImage(ApplicationIcon, 6, 6, 16, 16)
            TextRenderer.DrawText(e.Graphics, FindForm().Text, Font, New Point(28, 7), ForeColor)
            Dim tab = New Rectangle(New Point(6, 30), TextRenderer.MeasureText(SelectedPage.Text, Font) + New Size(16, 8))
            e.Graphics.FillRectangle(Brushes.White, tab)
            TextRenderer.DrawText(e.Graphics, SelectedPage.Text, Font, tab, ForeColor)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 2, tab.Bottom, Width - 5, Height - tab.Bottom - 3)
        End Sub
    End Class

    ''' <summary>Shows its item links' captions in a row, those aligned Right at the right end.</summary>
    Public Class RibbonStatusBar
        Inherits Control
        Private ReadOnly tips As New ToolTip
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As RibbonControl

        Public Sub New()
            Dock = DockStyle.Bottom
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each item In ItemLinks
                Dim view = item.CreateView(tips)
                view.Dock = If(item.Alignment = BarItemLinkAlignment.Right, DockStyle.Right, DockStyle.Left)
                Controls.Add(view)
            Next
        End Sub
    End Class
End Namespace
