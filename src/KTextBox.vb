Public Class KTextBox

    Sub booboo()
        MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    Function GetAge()
        MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return "booboo"
    End Function

    Dim species As Integer

    ''' <summary>
    ''' Constructing an instance shows the warning at once and blocks until the user closes it.
    ''' </summary>
    Public Sub New(ByVal species As Integer)
        MessageBox.Show("ไม่พบข้อมูลบนระบบ " & species & " กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Shared, so callers can warn without constructing an instance.
    ''' </summary>
    Public Shared Sub Write(ByVal species1 As String)

        MessageBox.Show("ไม่พบข้อมูลบนระบบ " & species1 & " กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

End Class
