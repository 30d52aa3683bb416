' Stand-in for the DevExpress WinForms bars, ribbon and editors (a commercial library that no registry
' serves). Only what the program names; the ribbon shows its pages as plain Windows Forms tabs and buttons.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [False]
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property FontStyleDelta As FontStyle
        Public ReadOnly Property Options As New AppearanceOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen
    ''' <summary>Shows one wait form at a time, without blocking the caller.</summary>
    Public Class SplashScreenManager
        Private Shared current As Form

        Public Shared Sub ShowForm(formType As Type)
            CloseForm()
            ' Here the form is created and shown on the caller's thread, so it redraws only when
            ' that thread handles messages; DevExpress's SplashScreenManager runs the wait form on
            ' a thread of its own.
            current = CType(Activator.CreateInstance(formType), Form)
            current.StartPosition = FormStartPosition.CenterScreen
            current.Show()
            ' The caller goes on at once on this thread: the form is drawn now.
            Application.DoEvents()
        End Sub

        Public Shared Sub CloseForm()
            If current IsNot Nothing Then current.Close() : current = Nothing
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Enum BorderStyles
        NoBorder
        Flat
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The kind is dropped in this stub; DevExpress's EditorButton keeps it as its Kind.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class

    Public Class CheckedListBoxItem
        ''' <summary>
        ''' The value is dropped in this stub; DevExpress's CheckedListBoxItem keeps it as its
        ''' Value.
        ''' </summary>
        Public Sub New(value As Object)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>Holds the settings of an editor that a bar item shows.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property ButtonsStyle As BorderStyles
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
        Public ReadOnly Property Items As New List(Of Object)
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItem
        Public ReadOnly Property Items As New List(Of CheckedListBoxItem)
    End Class
End Namespace

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarItemPaintStyle
        [Default]
        CaptionGlyph
    End Enum

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    ''' <summary>A command of the ribbon. It takes part in data binding (DataBindings) and tells its
    ''' changes through PropertyChanged, which the ribbon's controls and the bindings follow.</summary>
    Public Class BarItem
        Inherits Component
        Implements IBindableComponent, INotifyPropertyChanged
        Private _caption As String = ""
        Private _visibility As BarItemVisibility
        Private _enabled As Boolean = True
        Private _bindings As ControlBindingsCollection
        Private _context As BindingContext

        Public Property Id As Integer
        Public Property Name As String
        Public Property PaintStyle As BarItemPaintStyle
        ''' <summary>
        ''' Images set here are never drawn by this stub's ribbon, which shows captions only;
        ''' DevExpress draws them beside the item's caption.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Event ItemClick As ItemClickEventHandler
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnChanged("Caption")
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                OnChanged("Visibility")
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged("Enabled")
            End Set
        End Property

        Protected Sub OnChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        ''' <summary>What a click on the item does.</summary>
        Public Overridable Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Public ReadOnly Property DataBindings As ControlBindingsCollection Implements IBindableComponent.DataBindings
            Get
                If _bindings Is Nothing Then _bindings = New ControlBindingsCollection(Me)
                Return _bindings
            End Get
        End Property

        Public Property BindingContext As BindingContext Implements IBindableComponent.BindingContext
            Get
                If _context Is Nothing Then _context = New BindingContext()
                Return _context
            End Get
            Set(value As BindingContext)
                _context = value
            End Set
        End Property
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                OnChanged("Checked")
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Public Property BindableChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        ''' <summary>A click flips the check, then raises ItemClick.</summary>
        Public Overrides Sub PerformClick()
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class

    Public Class BarToggleSwitchItem
        Inherits BarCheckItem
    End Class

    ''' <summary>An item with an editor. EditValueChanged is raised when the user's editor changes the value
    ''' (SetEditValue); a value set in code or by a binding only raises PropertyChanged.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private _value As Object
        Public Property Edit As RepositoryItem
        Public Property EditWidth As Integer
        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(_value, value) Then Return
                _value = value
                OnChanged("EditValue")
            End Set
        End Property

        Public Sub SetEditValue(value As Object)
            EditValue = value
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        ''' <summary>
        ''' Nothing in this stub reads this; in DevExpress it shows a small button in the group's
        ''' caption.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPageCategory
        Inherits Component
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Pages As New List(Of RibbonPage)
    End Class

    ''' <summary>Shows each visible page as a tab, each group as a frame, and each item as a button, a
    ''' check button, a list or a time box.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property PageCategories As New List(Of RibbonPageCategory)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property MaxItemId As Integer

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(tabs)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Pages and groups are laid out only here, so a page added, shown or hidden after EndInit
        ''' does not change the tabs, unlike the DevExpress ribbon, which follows such changes.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            tabs.TabPages.Clear()
            For Each page In Pages.Concat(PageCategories.Where(Function(c) c.Visible).SelectMany(Function(c) c.Pages))
                If Not page.Visible Then Continue For
                Dim strip As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                For Each group In page.Groups
                    ' The items stand in columns of three, as in a ribbon group.
                    Dim box As New GroupBox With {.Text = group.Text}
                    Dim x = 6, y = 18, columnWidth = 0
                    For Each item In group.ItemLinks
                        Dim shown = CreateItemControl(item)
                        If y > 18 AndAlso y + shown.PreferredSize.Height > 100 Then
                            x += columnWidth + 4
                            y = 18
                            columnWidth = 0
                        End If
                        shown.Location = New Point(x, y)
                        box.Controls.Add(shown)
                        y += shown.PreferredSize.Height + 2
                        columnWidth = Math.Max(columnWidth, shown.PreferredSize.Width)
                    Next
                    box.Size = New Size(Math.Max(x + columnWidth + 6, 80), 106)
                    strip.Controls.Add(box)
                Next
                Dim tab As New TabPage(page.Text)
                tab.Controls.Add(strip)
                tabs.TabPages.Add(tab)
            Next
        End Sub

        Private Shared Function CreateItemControl(item As BarItem) As Control
            Dim shown As Control
            Dim edit = TryCast(item, BarEditItem)
            Dim check = TryCast(item, BarCheckItem)
            ' Only combo-box and time editors get a real editor here; an edit item with any other
            ' repository item, such as a spin or checked combo edit, falls through to a plain
            ' button, where DevExpress shows that editor in the ribbon.
            If edit IsNot Nothing AndAlso (TypeOf edit.Edit Is RepositoryItemComboBox OrElse TypeOf edit.Edit Is RepositoryItemTimeEdit) Then
                Dim caption As New Label With {.Text = item.Caption, .AutoSize = True, .Location = New Point(0, 4)}
                Dim panel As New Panel
                Dim combo = TryCast(edit.Edit, RepositoryItemComboBox)
                Dim box As Control
                If combo IsNot Nothing Then
                    Dim list As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = Math.Max(edit.EditWidth, 100)}
                    list.Items.AddRange(combo.Items.ToArray())
                    list.SelectedItem = edit.EditValue
                    AddHandler list.SelectionChangeCommitted, Sub() edit.SetEditValue(list.SelectedItem)
                    AddHandler edit.PropertyChanged, Sub() list.SelectedItem = edit.EditValue
                    box = list
                Else
                    Dim time As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True, .Width = Math.Max(edit.EditWidth, 70)}
                    Dim syncing As Boolean
                    Dim show = Sub()
                                   syncing = True
                                   If TypeOf edit.EditValue Is TimeSpan Then time.Value = Date.Today + CType(edit.EditValue, TimeSpan)
                                   If TypeOf edit.EditValue Is String Then time.Value = Date.Today + CDate(edit.EditValue).TimeOfDay
                                   syncing = False
                               End Sub
                    show()
                    ' The time goes out as text, which both a Date and a bound TimeSpan setting take.
                    AddHandler time.ValueChanged, Sub() If Not syncing Then edit.SetEditValue(time.Value.ToString("HH:mm"))
                    AddHandler edit.PropertyChanged, Sub() show()
                    box = time
                End If
                box.Location = New Point(caption.PreferredWidth + 4, 0)
                panel.Controls.AddRange({caption, box})
                panel.Size = New Size(box.Right, box.Height)
                shown = panel
            ElseIf check IsNot Nothing Then
                Dim button As New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .AutoSize = True, .Checked = check.Checked}
                AddHandler check.PropertyChanged, Sub() button.Checked = check.Checked
                shown = button
            Else
                shown = New Button With {.AutoSize = True}
            End If
            If Not TypeOf shown Is Panel Then
                shown.Text = item.Caption
                AddHandler shown.Click, Sub() item.PerformClick()
            End If
            Dim update = Sub()
                             shown.Visible = item.Visibility <> BarItemVisibility.Never
                             shown.Enabled = item.Enabled
                         End Sub
            update()
            AddHandler item.PropertyChanged, Sub() update()
            Return shown
        End Function
    End Class
End Namespace
