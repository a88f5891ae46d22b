Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' The shared CSS that pages write into their head: the header colour, panel titles, the
        ''' page container and the text links, whose disabled form is greyed out and not clickable.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & vbCrLf &
                ".BaseColor { background-color: #1f4e79; color: #fff; }" & vbCrLf &
                ".panelTitle { font-family: Arial, sans-serif; font-size: 14px; font-weight: bold; color: #1f4e79; line-height: 28px; }" & vbCrLf &
                ".pageContainer { font-family: Arial, sans-serif; font-size: 13px; color: #333; padding: 0 20px; }" & vbCrLf &
                ".stLink2 { color: #1f4e79; font-weight: bold; text-decoration: underline; cursor: pointer; }" & vbCrLf &
                ".stLink2_Disabled { color: #aaa; font-weight: bold; text-decoration: none; cursor: default; pointer-events: none; }" & vbCrLf &
                "</style>"
        End Function

    End Class

End Namespace
