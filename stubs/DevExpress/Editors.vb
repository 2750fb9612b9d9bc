' Stand-in for the DevExpress editors, a commercial library that no registry here serves and that does not run under
' Mono: only the types and members that MainForm uses, each on the Windows Forms control that does its work.
Namespace XtraEditors

    Public Class XtraForm
        Inherits Form
    End Class

    Public Class SimpleButton
        Inherits Button

        Private ReadOnly hint As New ToolTip

        ''' <summary>False: a click does not take the focus.</summary>
        Public Property AllowFocus As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return hint.GetToolTip(Me)
            End Get
            Set(value As String)
                hint.SetToolTip(Me, value)
            End Set
        End Property
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        ' A group has no settings to hold back while the designer sets them.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItem(Me)

        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            AutoSize = True
        End Sub

        Protected Overrides Sub OnCreateControl()
            Appearance.ApplyTo(Me)
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class TrackBarControl
        Inherits TrackBar
        Implements ISupportInitialize

        Private initializing As Boolean
        Private pending As Integer

        Public ReadOnly Property Properties As New RepositoryItemTrackBar(Me)

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CInt(value)
            End Set
        End Property

        ''' <summary>Between BeginInit and EndInit the value waits for the range that the designer sets after it.</summary>
        Public Shadows Property Value As Integer
            Get
                Return If(initializing, pending, MyBase.Value)
            End Get
            Set(value As Integer)
                If initializing Then pending = value Else MyBase.Value = value
            End Set
        End Property

        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
            pending = MyBase.Value
            initializing = True
        End Sub

        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            MyBase.Value = pending
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItemButtonEdit(Me)

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    ''' <summary>A drop-down list of the items' descriptions whose EditValue is the chosen item's value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBox

        Private wanted As Object

        Public ReadOnly Property Properties As New RepositoryItemImageComboBox(Me)

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        ''' <summary>A value set before its item is listed is chosen when the item comes (EndInit).</summary>
        Public Property EditValue As Object
            Get
                Dim item = TryCast(SelectedItem, ImageComboBoxItem)
                Return If(item Is Nothing, wanted, item.Value)
            End Get
            Set(value As Object)
                wanted = value
                SelectedItem = Items.OfType(Of ImageComboBoxItem).FirstOrDefault(Function(i) Equals(i.Value, value))
            End Set
        End Property
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Private ReadOnly hint As New ToolTip

        Public ReadOnly Property Properties As New RepositoryItemPictureEdit(Me)

        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                Image = CType(value, Image)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return hint.GetToolTip(Me)
            End Get
            Set(value As String)
                hint.SetToolTip(Me, value)
            End Set
        End Property
    End Class

End Namespace
