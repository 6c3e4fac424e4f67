Imports System.Reflection
Imports System.Diagnostics

Public Class XtraFormVersion


    Private Sub XtraFormVersion_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Reads the product version from the file metadata of the running assembly's file on disk,
        ' so it reflects the file's product version rather than the assembly version attribute.
        Dim verInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly().Location)
        Me.LabelControlVersion.Text = String.Format("{0}.{1}.{2}", verInfo.ProductMajorPart, verInfo.ProductMinorPart, verInfo.ProductBuildPart)
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click

        Me.Close()

    End Sub


    Private Sub HyperLinkEditUrl_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEditUrl.OpenLink

    End Sub

    ''' <summary>
    ''' Sends the edit value on to the shell rather than letting the control open it itself.
    ''' </summary>
    Private Sub HyperLinkEditmail_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEditmail.OpenLink

        ' The value is a bare address; the mailto: prefix makes the shell open a new message.
        Process.Start("mailto:" + e.EditValue.ToString())


    End Sub

End Class
