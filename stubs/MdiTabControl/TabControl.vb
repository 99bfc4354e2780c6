' Stand-in for the third-party MdiTabControl, written for this project from the way
' quadeNia calls it. It hosts forms as tabs: a strip of headers along the top and a
' content area below; only the selected tab's form is visible.

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace MdiTabControl

    Public Class TabControl
        Inherits UserControl

        Private ReadOnly _pages As TabPageCollection
        Private _closeButtonVisible As Boolean = True
        Private _tabHeight As Integer = 24
        Private _autoSize As Boolean

        Friend ReadOnly HeaderStrip As FlowLayoutPanel
        Friend ReadOnly ContentArea As Panel

        Public Sub New()
            ContentArea = New Panel With {.Dock = DockStyle.Fill}
            HeaderStrip = New FlowLayoutPanel With {
                .Dock = DockStyle.Top,
                .Height = _tabHeight,
                .WrapContents = False,
                .Padding = New Padding(0),
                .Margin = New Padding(0)}
            ' The control added last is docked first, so the strip takes the top edge.
            Controls.Add(ContentArea)
            Controls.Add(HeaderStrip)
            _pages = New TabPageCollection(Me)
        End Sub

        Public ReadOnly Property TabPages As TabPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public Property CloseButtonVisible As Boolean
            Get
                Return _closeButtonVisible
            End Get
            Set(value As Boolean)
                _closeButtonVisible = value
                For i = 0 To _pages.Count - 1
                    _pages(i).CloseLabel.Visible = value
                Next
            End Set
        End Property

        Public Property TabHeight As Integer
            Get
                Return _tabHeight
            End Get
            Set(value As Integer)
                _tabHeight = value
                HeaderStrip.Height = value
                For i = 0 To _pages.Count - 1
                    _pages(i).Header.MinimumSize = New Size(0, value)
                Next
            End Set
        End Property

        ' AutoSize and AutoSizeMode are kept as plain values and not passed to the base
        ' control, so that the docked control always fills its parent.
        Public Overrides Property AutoSize As Boolean
            Get
                Return _autoSize
            End Get
            Set(value As Boolean)
                _autoSize = value
            End Set
        End Property

        Public Shadows Property AutoSizeMode As AutoSizeMode = AutoSizeMode.GrowOnly

        ' Plain properties kept for the designer code; the stand-in does not use them.
        Public Property FontBoldOnSelect As Boolean
        Public Property MenuRenderer As ToolStripRenderer
        Public Property TabCloseButtonImage As Image
        Public Property TabCloseButtonImageDisabled As Image
        Public Property TabCloseButtonImageHot As Image
        Public Property TabOffset As Integer
        Public Property TabPadLeft As Integer
        Public Property TabPadRight As Integer
    End Class

    Public Class TabPageCollection
        Private ReadOnly _owner As TabControl
        Private ReadOnly _list As New List(Of TabPage)

        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TabPage
            Get
                Return _list(index)
            End Get
        End Property

        ''' <summary>The tab hosting the given form, or Nothing.</summary>
        Default Public ReadOnly Property Item(form As Form) As TabPage
            Get
                For Each page In _list
                    If page.Form Is form Then Return page
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>Hosts the form as a new tab and selects it (an already hosted form is just selected).</summary>
        Public Function Add(form As Form) As TabPage
            If form Is Nothing Then Throw New ArgumentNullException(NameOf(form))
            Dim page = Item(form)
            If page Is Nothing Then
                page = New TabPage(_owner, form)
                _list.Add(page)
                form.TopLevel = False
                form.FormBorderStyle = FormBorderStyle.None
                form.Dock = DockStyle.Fill
                _owner.ContentArea.Controls.Add(form)
                _owner.HeaderStrip.Controls.Add(page.Header)
                AddHandler form.FormClosed, Sub(s, e) Remove(page)
                AddHandler form.Disposed, Sub(s, e) Remove(page)
                form.Show()
            End If
            page.Select()
            Return page
        End Function

        ' Drops the tab of a closed form and selects a neighbouring one.
        Private Sub Remove(page As TabPage)
            Dim index = _list.IndexOf(page)
            If index < 0 Then Return
            _list.RemoveAt(index)
            _owner.HeaderStrip.Controls.Remove(page.Header)
            page.Header.Dispose()
            If Not page.Form.IsDisposed Then _owner.ContentArea.Controls.Remove(page.Form)
            If page.IsSelected AndAlso _list.Count > 0 Then
                _list(Math.Min(index, _list.Count - 1)).Select()
            End If
        End Sub

        Friend Sub ShowOnly(selected As TabPage)
            For Each page In _list
                page.SetSelected(page Is selected)
            Next
        End Sub
    End Class

    Public Class TabPage
        Private ReadOnly _owner As TabControl
        Private ReadOnly _form As Form
        Private _selected As Boolean

        Friend ReadOnly Header As FlowLayoutPanel
        Friend ReadOnly TitleLabel As Label
        Friend ReadOnly CloseLabel As Label

        Friend Sub New(owner As TabControl, form As Form)
            _owner = owner
            _form = form
            TitleLabel = New Label With {.AutoSize = True, .Text = form.Text, .Anchor = AnchorStyles.Left}
            CloseLabel = New Label With {.AutoSize = True, .Text = "x", .Anchor = AnchorStyles.Left,
                                         .Cursor = Cursors.Hand, .Visible = owner.CloseButtonVisible}
            Header = New FlowLayoutPanel With {
                .AutoSize = True, .WrapContents = False, .MinimumSize = New Size(0, owner.TabHeight),
                .Margin = New Padding(0, 0, 2, 0), .BorderStyle = BorderStyle.FixedSingle}
            Header.Controls.Add(TitleLabel)
            Header.Controls.Add(CloseLabel)
            AddHandler Header.Click, Sub(s, e) [Select]()
            AddHandler TitleLabel.Click, Sub(s, e) [Select]()
            AddHandler CloseLabel.Click, Sub(s, e) _form.Close()
            AddHandler form.TextChanged, Sub(s, e) TitleLabel.Text = _form.Text
        End Sub

        Public ReadOnly Property Form As Form
            Get
                Return _form
            End Get
        End Property

        Public ReadOnly Property IsSelected As Boolean
            Get
                Return _selected
            End Get
        End Property

        ''' <summary>Brings this tab's form forward and hides the other tabs' forms.</summary>
        Public Sub [Select]()
            _owner.TabPages.ShowOnly(Me)
        End Sub

        Friend Sub SetSelected(value As Boolean)
            _selected = value
            Header.BackColor = If(value, SystemColors.Window, SystemColors.Control)
            If _form.IsDisposed Then Return
            _form.Visible = value
            If value Then _form.BringToFront()
        End Sub
    End Class

End Namespace
