' Asks the user to pick a new report database file as soon as the form loads. The path and a Jet
' OLE DB connection string built from it are stored in the settings, and then the application's
' forms are closed so that a restart picks them up. A cancelled or empty selection, or a file that
' doesn't exist, just closes the form.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Net.Dns
Imports System.Net.NetworkInformation
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Public Class frm_ChangeConnectionSettings

    Private Sub frm_ChangeConnectionSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ans As DialogResult
        ans = Me.OpenFileDialog1.ShowDialog
        Select Case ans
            Case Windows.Forms.DialogResult.OK
                If OpenFileDialog1.FileName.ToString <> "" Then
                    ' Dir returns an empty string when the chosen path does not exist.
                    If Dir(OpenFileDialog1.FileName.ToString) <> "" Then
                        My.Settings.RDBFile = OpenFileDialog1.FileName.ToString
                        My.Settings.UserFile = My.Settings.RDBFile
                        My.Settings("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.RDBFile

                        sfp_msgbox("Please restart the application for this change to take affect", MsgBoxStyle.Critical, "Warning")

                        ' Errors raised while forms close are ignored, and the loop keeps closing
                        ' the first open form until only one is left.
                        On Error Resume Next
                        Me.Close()
                        While Application.OpenForms.Count > 1
                            Application.OpenForms(0).Close()
                        End While
                    Else
                        Me.Close()
                    End If
                Else
                    Me.Close()
                End If
            Case Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select
    End Sub


    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

End Class
