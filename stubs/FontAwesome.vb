' Stand-in for the FontAwesome WinForms icon library (not served here): gives a blank icon picture.
Namespace FontAwesome

    Public Enum Type
        FloppyO
    End Enum

    Public Class Properties
        Public Property ForeColor As System.Drawing.Color

        Public Sub New(iconType As FontAwesome.Type)
        End Sub

        Public Shared Widening Operator CType(p As Properties) As System.Drawing.Image
            Return New System.Drawing.Bitmap(16, 16)
        End Operator
    End Class

End Namespace
