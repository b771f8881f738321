Partial Public NotInheritable Class AboutForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private LinkLabel1 As System.Windows.Forms.LinkLabel
    Private Label1 As System.Windows.Forms.Label
    Private Button1 As System.Windows.Forms.Button
    Private Label2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
End Class
