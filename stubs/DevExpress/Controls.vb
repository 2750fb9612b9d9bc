' Stand-in for the DevExpress editors' settings types (see Editors.vb).
Namespace XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
        Right
    End Enum

    Public Enum BorderStyles
        NoBorder
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
    End Enum

    Public Enum PictureSizeMode
        Zoom = PictureBoxSizeMode.Zoom
    End Enum

    ''' <summary>A button of an editor: the stand-in's editors draw their own (a combo's drop-down arrow), none more.</summary>
    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class

    ''' <summary>An item of an ImageComboBoxEdit: the list shows its description (MainForm's items have no image).</summary>
    Public Class ImageComboBoxItem
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
        End Sub

        Public ReadOnly Property Description As String
        Public ReadOnly Property Value As Object

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

End Namespace

Namespace Utils

    Public Enum HorzAlignment
        Center
    End Enum

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>Puts the settings whose Use option is on onto the control.</summary>
        Friend Sub ApplyTo(target As Control)
            If Options.UseFont Then target.Font = Font
            If Options.UseBackColor Then target.BackColor = BackColor
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

End Namespace
