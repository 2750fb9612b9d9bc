Namespace Log

    Public Enum MsgType
        信息
        警告
    End Enum

    Public Module IM_Log

        ''' <summary>Shows the message in a message box captioned with the type, with the type's icon.</summary>
        Public Sub Showlog(message As String, type As MsgType)
            MessageBox.Show(message, type.ToString(), MessageBoxButtons.OK,
                            If(type = MsgType.警告, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

    End Module

End Namespace
