' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control), which no registry here
' serves. It holds only the members that Cooking2 and its designer call. No renderer is rebuilt:
' Render hands one blank page of the size that deviceInfo asks for to the callback's stream as an
' EMF, written record by record.
Namespace Microsoft.Reporting.WinForms

    Public Delegate Function CreateStreamCallback(ByVal name As String, ByVal extension As String, ByVal encoding As System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        Percent
        FullPage
        PageWidth
    End Enum

    Public Class Warning
    End Class

    Public Class ReportParameter
        Public Property Name As String

        ' No report is drawn, so the value is not kept.
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
        End Sub
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String

        ''' <summary>Refuses a parameter that the embedded report definition does not define.</summary>
        Public Sub SetParameters(ByVal parameter As ReportParameter)
            Dim definition As New System.Xml.XmlDocument()
            definition.Load(OpenDefinition())
            For Each defined As System.Xml.XmlElement In definition.GetElementsByTagName("ReportParameter")
                If defined.GetAttribute("Name") = parameter.Name Then Return
            Next
            Throw New ArgumentException("The report parameter '" & parameter.Name & "' is not defined in " & ReportEmbeddedResource & ".")
        End Sub

        Private Function OpenDefinition() As Stream
            For Each asm As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If asm.IsDynamic Then Continue For
                Dim s As Stream = asm.GetManifestResourceStream(ReportEmbeddedResource)
                If s IsNot Nothing Then Return s
            Next
            Throw New FileNotFoundException("The report definition " & ReportEmbeddedResource & " is not embedded.")
        End Function

        ''' <summary>Writes one page of PageWidth by PageHeight (inches) as an EMF header and end record.</summary>
        Public Sub Render(ByVal format As String, ByVal deviceInfo As String, ByVal createStream As CreateStreamCallback, ByRef warnings As Warning())
            OpenDefinition().Dispose()
            Dim info As New System.Xml.XmlDocument()
            info.LoadXml(deviceInfo)
            Dim widthIn As Double = Val(info.SelectSingleNode("//PageWidth").InnerText)
            Dim heightIn As Double = Val(info.SelectSingleNode("//PageHeight").InnerText)
            Dim px As Integer = CInt(widthIn * 96), py As Integer = CInt(heightIn * 96)
            Dim w As New BinaryWriter(createStream(ReportEmbeddedResource, "emf", Nothing, "image/x-emf", False))
            ' EMR_HEADER: type, size, bounds (pixels), frame (0.01 mm), signature, version, bytes,
            ' records, handles, reserved, description, palette, device size (pixels and mm).
            For Each v As Integer In {1, 88, 0, 0, px - 1, py - 1, 0, 0, CInt(widthIn * 2540), CInt(heightIn * 2540), &H464D4520, &H10000, 108, 2}
                w.Write(v)
            Next
            w.Write(CShort(1)) : w.Write(CShort(0))
            For Each v As Integer In {0, 0, 0, px, py, CInt(widthIn * 25.4), CInt(heightIn * 25.4)}
                w.Write(v)
            Next
            ' EMR_EOF: type, size, palette entries, palette offset, size again.
            For Each v As Integer In {14, 20, 0, 16, 20}
                w.Write(v)
            Next
            w.Flush()
            warnings = New Warning() {}
        End Sub
    End Class

    Public Class ReportViewer
        Inherits Control

        Public ReadOnly Property LocalReport As New LocalReport()
        Public ReadOnly Property ServerReport As New ServerReport()
        Public Property ShowBackButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowFindControls As Boolean = True
        Public Property ShowPageNavigationControls As Boolean = True
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        ' The control shows no report, so there is no display mode to change.
        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Invalidate()
        End Sub
    End Class

End Namespace
