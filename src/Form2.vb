Imports System

Public Class Form2

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            VisitLink()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Public Sub VisitLink()
        Try
            ' Change the color of the link text by setting LinkVisited
            ' to True.
            ' Set before launching, so the link shows as visited even if the browser fails to
            ' open.
            LinkLabel1.LinkVisited = True
            ' Any failure here shows this method's own error message.
            System.Diagnostics.Process.Start("http://seo-lab.example/")
        Catch
            MessageBox.Show("エラーが発生しました。", "NETLINK")
        End Try
    End Sub

End Class
