' Stand-in for the ribbon control library that the main window uses (RibbonForm, Ribbon and its
' items). Written from the program's callers: plain Windows Forms buttons, check boxes and group
' boxes on a tab control, with an orb button for the orb menu and a quick access toolbar.

Namespace Global.System.Windows.Forms

    ''' <summary>
    ''' Builds the ribbon from plain Windows Forms controls: a top bar holding the orb button and
    ''' the quick access toolbar, above a tab control whose pages hold group boxes. Each collection
    ''' hands every added entry to a callback from its owner, which at once places a new control or
    ''' menu entry for it. Each item records every control or menu entry made for it, and on each
    ''' change of Text, Image or Checked it writes the values to all of them by late binding.
    ''' Clicking a placed control calls PerformClick. For a button, PerformClick toggles Checked
    ''' only when CheckOnClick is set; for a check box, it always sets Checked to True before
    ''' raising Click. Dropdown entries added to an orb item before it is placed are copied into its
    ''' menu entry when that entry is made; entries added later go only to the dropdown of the first
    ''' view made for it.
    ''' </summary>
    Public Class RibbonForm
        Inherits Form
    End Class

    Public Class Ribbon
        Inherits Control

        Private ReadOnly topBar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
        Private ReadOnly orbButton As New Button With {.AutoSize = True}
        Private ReadOnly orbMenu As New ContextMenuStrip()
        Private ReadOnly tabControl As New TabControl With {.Dock = DockStyle.Fill}
        Public ReadOnly Property OrbItems As New RibbonItemCollection(AddressOf AddOrbItem)
        Public ReadOnly Property QuickAcessToolbar As New RibbonQuickAccessToolbar()
        Public ReadOnly Property Tabs As New RibbonTabCollection(AddressOf AddTab)

        Public Sub New()
            Dock = DockStyle.Top
            Height = 170
            AddHandler orbButton.Click, Sub() orbMenu.Show(orbButton, 0, orbButton.Height)
            topBar.Controls.Add(orbButton)
            topBar.Controls.Add(QuickAcessToolbar.Bar)
            Controls.Add(tabControl)
            Controls.Add(topBar)
        End Sub

        Public Property OrbText As String
            Get
                Return orbButton.Text
            End Get
            Set(value As String)
                orbButton.Text = value
            End Set
        End Property

        Private Sub AddOrbItem(item As RibbonItem)
            orbMenu.Items.Add(item.CreateMenuItem())
        End Sub

        Private Sub AddTab(tab As RibbonTab)
            tabControl.TabPages.Add(tab.Page)
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Friend ReadOnly Bar As New FlowLayoutPanel With {.AutoSize = True, .Margin = New Padding(0)}
        Public ReadOnly Property Items As New RibbonItemCollection(Sub(item) Bar.Controls.Add(item.CreateControl()))

        Public Property Visible As Boolean
            Get
                Return Bar.Visible
            End Get
            Set(value As Boolean)
                Bar.Visible = value
            End Set
        End Property
    End Class

    Public Class RibbonTab
        Friend ReadOnly Page As New TabPage()
        Private ReadOnly flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
        Public ReadOnly Property Panels As New RibbonPanelCollection(Sub(panel) flow.Controls.Add(panel.Box))

        Public Sub New()
            Page.Controls.Add(flow)
        End Sub

        Public Property Text As String
            Get
                Return Page.Text
            End Get
            Set(value As String)
                Page.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonPanel
        Friend ReadOnly Box As New GroupBox With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
        Private ReadOnly flow As New FlowLayoutPanel With {.Location = New Point(3, 18), .AutoSize = True, .WrapContents = False}
        Private ReadOnly moreButton As New Button With {.Text = "…", .Width = 24, .Height = 24, .Visible = False}
        Public ReadOnly Property Items As New RibbonItemCollection(AddressOf AddItem)
        Public Event ButtonMoreClick As EventHandler

        Public Sub New()
            Box.Controls.Add(flow)
            flow.Controls.Add(moreButton)
            AddHandler moreButton.Click, Sub() RaiseEvent ButtonMoreClick(Me, EventArgs.Empty)
        End Sub

        Public Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Public Property ButtonMoreVisible As Boolean
            Get
                Return moreButton.Visible
            End Get
            Set(value As Boolean)
                moreButton.Visible = value
            End Set
        End Property

        Private Sub AddItem(item As RibbonItem)
            flow.Controls.Add(item.CreateControl())
            flow.Controls(flow.Controls.Count - 1).MinimumSize = New Size(0, 50)
            flow.Controls.SetChildIndex(moreButton, flow.Controls.Count - 1)
        End Sub
    End Class

    ''' <summary>
    ''' An item keeps only its values until it is placed; the control or menu entry that shows it
    ''' is made then and follows later changes of Text, Image and Checked.
    ''' </summary>
    Public MustInherit Class RibbonItem
        Private _text As String
        Protected ReadOnly Views As New List(Of Object)

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Refresh()
            End Set
        End Property

        Friend Overridable Function CreateControl() As Control
            Return Track(New Label With {.AutoSize = True})
        End Function

        Friend Overridable Function CreateMenuItem() As ToolStripItem
            Return Track(New ToolStripMenuItem())
        End Function

        Protected Function Track(Of T)(view As T) As T
            Views.Add(view)
            Refresh()
            Return view
        End Function

        Protected Overridable Sub Refresh()
            For Each view In Views
                view.Text = _text
            Next
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonItem
        Private _image As Image
        Private _checked As Boolean
        Public Property CheckOnClick As Boolean
        Public Event Click As EventHandler

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Refresh()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Refresh()
            End Set
        End Property

        Public Sub PerformClick()
            If CheckOnClick Then Checked = Not Checked
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function CreateControl() As Control
            Dim button As New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .AutoSize = True,
                .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler button.Click, Sub() PerformClick()
            Return Track(button)
        End Function

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim item = MyBase.CreateMenuItem()
            AddHandler item.Click, Sub() PerformClick()
            Return item
        End Function

        Protected Overrides Sub Refresh()
            MyBase.Refresh()
            For Each view In Views
                view.Image = _image
                view.Checked = _checked
            Next
        End Sub
    End Class

    Public Class RibbonOrbMenuItem
        Inherits RibbonButton
        Public ReadOnly Property DropDownItems As New RibbonItemCollection(
            Sub(item)
                If Views.Count > 0 Then CType(Views(0), ToolStripMenuItem).DropDownItems.Add(item.CreateMenuItem())
            End Sub)

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim item = MyBase.CreateMenuItem()
            For Each child In DropDownItems
                CType(item, ToolStripMenuItem).DropDownItems.Add(child.CreateMenuItem())
            Next
            Return item
        End Function
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonItem
        Private _checked As Boolean
        Public Event Click As EventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Refresh()
            End Set
        End Property

        Public Sub PerformClick()
            Checked = True
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function CreateControl() As Control
            Dim box As New CheckBox With {.AutoCheck = False, .AutoSize = True}
            AddHandler box.Click, Sub() PerformClick()
            Return Track(box)
        End Function

        Protected Overrides Sub Refresh()
            MyBase.Refresh()
            For Each view In Views
                view.Checked = _checked
            Next
        End Sub
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem

        Friend Overrides Function CreateControl() As Control
            Return New Label With {.Width = 8}
        End Function

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Return New ToolStripSeparator()
        End Function
    End Class

    ''' <summary>Hands each added entry to its owner, which places it at once.</summary>
    Public Class RibbonCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly place As Action(Of T)

        Friend Sub New(place As Action(Of T))
            Me.place = place
        End Sub

        Public Sub AddRange(entries As T())
            For Each entry In entries
                Add(entry)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, entry As T)
            MyBase.InsertItem(index, entry)
            place(entry)
        End Sub
    End Class

    Public Class RibbonItemCollection
        Inherits RibbonCollection(Of RibbonItem)
        Friend Sub New(place As Action(Of RibbonItem))
            MyBase.New(place)
        End Sub
    End Class

    Public Class RibbonTabCollection
        Inherits RibbonCollection(Of RibbonTab)
        Friend Sub New(place As Action(Of RibbonTab))
            MyBase.New(place)
        End Sub
    End Class

    Public Class RibbonPanelCollection
        Inherits RibbonCollection(Of RibbonPanel)
        Friend Sub New(place As Action(Of RibbonPanel))
            MyBase.New(place)
        End Sub
    End Class
End Namespace
