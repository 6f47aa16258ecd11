Partial Friend Class frmConfig
    Private Sub frm_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only an enabled radio button is checked, so if the matching one is disabled or
        ' selectedver is not 0, 1 or 2, the dialog opens with none checked and saving then stores
        ' version 0.
        Select Case selectedver
            Case 0
                If rdoRT2.Enabled Then rdoRT2.Checked = True
            Case 1
                If rdoTSC.Enabled Then rdoTSC.Checked = True
            Case 2
                If rdoPLAT.Enabled Then rdoPLAT.Checked = True
        End Select

        ' Paths and the preference are read back from the same INI keys that btn_Click writes, so
        ' the dialog reopens with the last saved values.
        txtRT2.Text = getinistring("路径", "RT2")
        txtTSC.Text = getinistring("路径", "TSC")
        txtPLAT.Text = getinistring("路径", "PLAT")
        ' Any nonzero stored value checks the box, and the value written on save is always 1 or 0.
        chk自动载入预设文件.Checked = CBool(getiniint("偏好", "自动载入预设文件"))
    End Sub

    ''' <summary>
    ''' One handler serves the OK button and the three browse buttons, which are told apart by
    ''' comparing sender by reference.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As System.Windows.Forms.Button, ByVal e As System.EventArgs) Handles btn.Click, btnRT2.Click, btnTSC.Click, btnPLAT.Click
        If (sender Is btn) Then
            '确认
            If rdoRT2.Checked Then
                writeinistring("设定", "游戏版本", 0)
            ElseIf rdoTSC.Checked Then
                writeinistring("设定", "游戏版本", 1)
            ElseIf rdoPLAT.Checked Then
                writeinistring("设定", "游戏版本", 2)
            Else
                ' With no edition checked, version 0 is stored as the default.
                writeinistring("设定", "游戏版本", 0)
            End If

            writeinistring("路径", "RT2", txtRT2.Text)
            writeinistring("路径", "TSC", txtTSC.Text)
            writeinistring("路径", "PLAT", txtPLAT.Text)
            writeinistring("偏好", "自动载入预设文件", Convert.ToInt32(chk自动载入预设文件.Checked))
            Close()
            ' The version is read back from the INI just written rather than from the radio
            ' buttons, so selectedver matches the saved setting before the main window switches
            ' editions.
            selectedver = getiniint("设定", "游戏版本")
            frmMain.SelectVer()
        Else
            Dim fdiag As New OpenFileDialog
            With fdiag
                .Filter = "exe文件|*.exe"
                If sender Is btnRT2 Then
                    .InitialDirectory = txtRT2.Text
                    .Title = "请指定RT2的exe文件..."
                    If .ShowDialog = DialogResult.OK Then
                        ' Choosing the editor's own running executable clears the path instead of
                        ' storing it.
                        If .FileName = Process.GetCurrentProcess().MainModule.FileName Then
                            txtRT2.Text = ""
                        Else
                            txtRT2.Text = .FileName
                        End If
                    End If
                ElseIf sender Is btnTSC Then
                    .InitialDirectory = txtTSC.Text
                    .Title = "请指定RT2_TSC的exe文件..."
                    If .ShowDialog = DialogResult.OK Then
                        If .FileName = Process.GetCurrentProcess().MainModule.FileName Then
                            txtTSC.Text = ""
                        Else
                            txtTSC.Text = .FileName
                        End If
                    End If
                ElseIf sender Is btnPLAT Then
                    .InitialDirectory = txtPLAT.Text
                    .Title = "请指定RT2_PLAT的exe文件..."
                    If .ShowDialog = DialogResult.OK Then
                        If .FileName = Process.GetCurrentProcess().MainModule.FileName Then
                            txtPLAT.Text = ""
                        Else
                            txtPLAT.Text = .FileName
                        End If
                    End If
                End If
            End With
            fdiag = Nothing
        End If
    End Sub
End Class
