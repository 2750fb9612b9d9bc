' Stand-in for the DevExpress editors' Properties objects (see Editors.vb).
Namespace XtraEditors.Repository

    ''' <summary>An editor's settings; EndInit puts its Appearance onto the editor where its Use options are on.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control

        Public Sub New(owner As Control)
            Me.Owner = owner
        End Sub

        ''' <summary>
        ''' Only stored: it does not change whether the editor takes the focus, as it does in
        ''' DevExpress.
        ''' </summary>
        Public Property AllowFocused As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.ApplyTo(Owner)
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' The disabled, focused and read-only appearances are held but never put onto the editor,
        ''' unlike DevExpress, which uses them in those states.
        ''' </summary>
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Buttons As New List(Of EditorButton)
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemButtonEdit

        Public Sub New(owner As ImageComboBoxEdit)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property AppearanceDropDown As New AppearanceObject

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return CType(Owner, ComboBox).Items
            End Get
        End Property

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            Dim edit = CType(Owner, ImageComboBoxEdit)
            edit.EditValue = edit.EditValue
        End Sub
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Sub New(owner As PictureEdit)
            MyBase.New(owner)
        End Sub

        Public Property BorderStyle As BorderStyles
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True

        Public Property SizeMode As PictureSizeMode
            Get
                Return CType(Owner, PictureBox).SizeMode
            End Get
            Set(value As PictureSizeMode)
                CType(Owner, PictureBox).SizeMode = value
            End Set
        End Property
    End Class

    ''' <summary>The range of a TrackBarControl; labels and tool tips are kept as they are set.</summary>
    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem

        Public Sub New(owner As TrackBarControl)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property LabelAppearance As New AppearanceObject
        ''' <summary>
        ''' Labels, ShowLabels, ShowLabelsForHiddenTicks and ShowValueToolTip are only stored: the
        ''' track bar draws no labels and shows no value tip, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property Labels As New List(Of TrackBarLabel)
        Public Property ShowLabels As Boolean
        Public Property ShowLabelsForHiddenTicks As Boolean
        Public Property ShowValueToolTip As Boolean

        Public Property Minimum As Integer
            Get
                Return CType(Owner, TrackBar).Minimum
            End Get
            Set(value As Integer)
                CType(Owner, TrackBar).Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return CType(Owner, TrackBar).Maximum
            End Get
            Set(value As Integer)
                CType(Owner, TrackBar).Maximum = value
            End Set
        End Property
    End Class

    Public Class TrackBarLabel
        Public Property Label As String
        Public Property Value As Integer
    End Class

End Namespace
