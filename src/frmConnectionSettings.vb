Imports System.IO

''' <summary>
''' Edits the connection setting kept in the file at userconnfile. On load, the file is split on
''' "^^^^^". A first field of "0" means a direct connection. Otherwise fields 1–5 hold the proxy
''' URL, port, username, protected password and domain. Saving writes the same layout back, passing
''' the password through protectSetting, while loading reverses it with unprotectSetting, so both
''' paths must stay in step.
''' </summary>
Public Class frmConnectionSettings

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim connsettings As String = ""
        If connectiontype.Checked = True Then
            connsettings = "0"
        Else
            connsettings = "1"
        End If

        If connsettings = "1" Then
            Dim myProxy As New System.Net.WebProxy
            Try
                myProxy.Address = New System.Uri("http://" + Replace(proxy_url.Text, "http://", "") & ":" + proxy_port.Text)
            Catch ex As Exception
                MsgBox("Invalid proxy URL / PORT entered.")
                Exit Sub
            End Try

            ' This field order must match the indexes read in the Load handler.
            connsettings = connsettings & "^^^^^" & proxy_url.Text & "^^^^^" & proxy_port.Text & "^^^^^" & proxy_username.Text & "^^^^^" & protectSetting(proxy_password.Text) & "^^^^^" & proxy_domain.Text
        End If

        File.WriteAllText(userconnfile, connsettings)
        MsgBox("Setting saved")

    End Sub


    Private Sub connectiontype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectiontype.CheckedChanged
        proxy_username.Enabled = False
        proxy_password.Enabled = False
        proxy_url.Enabled = False
        proxy_port.Enabled = False
        proxy_domain.Enabled = False
    End Sub

    Private Sub connectiontype1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectiontype1.CheckedChanged
        proxy_username.Enabled = True
        proxy_password.Enabled = True
        proxy_url.Enabled = True
        proxy_port.Enabled = True
        proxy_domain.Enabled = True
    End Sub

    Private Sub frmConnectionSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reader As String = File.ReadAllText(userconnfile)
        Dim a As Object = Split(reader, "^^^^^")

        ' The first field is converted to a number for this comparison, so "0" means direct. Any
        ' other value expects all six fields to be present.
        If a(0) = 0 Then
            connectiontype.Checked = True
        Else
            connectiontype1.Checked = True

            proxy_url.Text = a(1)
            proxy_port.Text = a(2)
            proxy_username.Text = a(3)
            proxy_password.Text = unprotectSetting(a(4))
            proxy_domain.Text = a(5)
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub
End Class
