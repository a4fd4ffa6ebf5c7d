' Stands in for the DevExpress printing system (DevExpress.XtraPrinting): export options and the printing
' system's command settings, kept as values for the report engine of issue 8.
Imports System.Drawing.Printing

Namespace DevExpress.XtraPrinting

    Public Enum CommandVisibility
        None
    End Enum
    Public Enum HtmlExportMode
        SingleFile
        DifferentFiles
    End Enum
    Public Enum ImageExportMode
        SingleFilePageByPage
    End Enum
    Public Enum PdfJpegImageQuality
        High
    End Enum
    ''' <summary>Commands are given by number only (CType(n, PrintingSystemCommand)).</summary>
    Public Enum PrintingSystemCommand
        None
    End Enum
    Public Enum TextAlignment
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Public Class HtmlExportOptions
        Public Property ExportMode As HtmlExportMode
    End Class

    Public Class ImageExportOptions
        Public Property ExportMode As ImageExportMode
        Public Property Resolution As Integer = 96
    End Class

    Public Class PdfDocumentOptions
        Public Property Application As String = ""
        Public Property Subject As String = ""
        Public Property Title As String = ""
    End Class

    Public Class PdfPasswordSecurityOptions
        Public Property OpenPassword As String = ""
    End Class

    Public Class PdfExportOptions
        Public Property Compressed As Boolean
        Public Property ImageQuality As PdfJpegImageQuality
        Public ReadOnly Property DocumentOptions As New PdfDocumentOptions
        Public ReadOnly Property PasswordSecurityOptions As New PdfPasswordSecurityOptions
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Html As New HtmlExportOptions
        Public ReadOnly Property Image As New ImageExportOptions
        Public ReadOnly Property Pdf As New PdfExportOptions
    End Class

    Public Class PrintDocumentEventArgs
        Inherits PrintEventArgs
        Public ReadOnly Property PrintDocument As PrintDocument
        Public Sub New(ByVal document As PrintDocument)
            PrintDocument = document
        End Sub
    End Class

    ''' <summary>Keeps the visibility set for each preview command; StartPrint is raised when a report prints.</summary>
    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize
        Friend ReadOnly CommandVisibilities As New Dictionary(Of PrintingSystemCommand, CommandVisibility)
        Public Event StartPrint(ByVal sender As Object, ByVal e As PrintDocumentEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub SetCommandVisibility(ByVal command As PrintingSystemCommand, ByVal visibility As CommandVisibility)
            CommandVisibilities(command) = visibility
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
