''' <summary>
''' Shows an exclamation message box, in Thai, saying no data was found on a system and asking the
''' user to try again; two members name a fixed system, while the constructor and shared Write take
''' it from the caller.
''' </summary>
Public Class KTextBox

    Sub ShowNotFound()
        MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    Function ShowNotFoundResult()
        MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return "booboo"
    End Function

    Dim systemNumber As Integer

    Public Sub New(ByVal systemNumber As Integer)
        ' Creating an instance shows the box immediately, before the caller gets the object back.
        MessageBox.Show("ไม่พบข้อมูลบนระบบ " & systemNumber & " กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Public Shared Sub Write(ByVal systemName As String)

        MessageBox.Show("ไม่พบข้อมูลบนระบบ " & systemName & " กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

End Class
