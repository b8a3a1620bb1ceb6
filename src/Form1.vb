Public Class Form1
    ''' <summary>
    ''' Counts open tabs. Tabs are only appended at the end, so this is also the index the next new
    ''' tab gets.
    ''' </summary>
    Dim tabCount As Integer = 0

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim fd As OpenFileDialog = New OpenFileDialog()
        fd.InitialDirectory = "C:\"
        fd.Filter = "PDF Files (*.PDF)| *.pdf"
        If fd.ShowDialog() = DialogResult.OK Then
            TabControl1.Visible = True
            Dim wb As AxAcroPDFLib.AxAcroPDF
            wb = New AxAcroPDFLib.AxAcroPDF()
            TabControl1.TabPages.Add("1", "blank")
            ' With two tabs open, tabCount is 2 and the new tab sits at index 2, so this selects it
            ' before the viewer is added.
            TabControl1.SelectTab(tabCount)
            wb.Name = "wb"
            wb.Dock = DockStyle.Fill
            TabControl1.SelectedTab.Controls.Add(wb)
            Dim strName As String = fd.FileName

            Try
                wb.LoadFile(strName)
            Catch
                MsgBox("The file is either not a valide pdf file, corrupt or in use", MsgBoxStyle.Critical, "Error reading file")
            End Try
            ' The tab is kept and titled even when loading fails, so tabCount stays equal to the tab
            ' count.
            wb.Visible = True
            TabControl1.TabPages(tabCount).Text = System.IO.Path.GetFileNameWithoutExtension(strName) + ".pdf"
            Me.Text = TabControl1.SelectedTab.Text + " - " + "What-The PDF viewer"
            tabCount = tabCount + 1
            CurrentPDFToolStripMenuItem.Enabled = True
            AllPDFToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "What-The PDF viewer"
        TabControl1.Visible = False
        TabControl1.Dock = DockStyle.Fill
        CurrentPDFToolStripMenuItem.Enabled = False
        AllPDFToolStripMenuItem.Enabled = False
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' A count of zero means no files are open, so the plain title is shown.
        If tabCount <= 0 Then
            Me.Text = "What-The PDF viewer"
        Else
            Try
                Me.Text = TabControl1.SelectedTab.Text + " - " + "What-The PDF viewer"
            Catch
                Me.Text = "What-The PDF viewer"
            End Try
        End If
    End Sub

    Private Sub CurrentPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentPDFToolStripMenuItem.Click
        If tabCount > 0 Then
            ' Disposing the page removes it from TabControl1 along with its viewer. tabCount must drop by
            ' one to keep matching the tab count.
            TabControl1.SelectedTab.Dispose()
            tabCount = tabCount - 1
            ' The selected index may not change when a page goes, so the title is set here too.
            TabControl1_SelectedIndexChanged(sender, e)
        End If
        If tabCount = 0 Then
            TabControl1.Visible = False
            AllPDFToolStripMenuItem.Enabled = False
            CurrentPDFToolStripMenuItem.Enabled = False

        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            Me.Close()
        Catch
            MsgBox("Sorry but the application experienced an error while closing and could not close", MsgBoxStyle.Information, "Error Closing")
        End Try
    End Sub

    Private Sub AllPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllPDFToolStripMenuItem.Click
        If tabCount > 0 Then
            While Not tabCount = 0
                ' Each pass removes whichever tab became selected after the last removal, so tabCount
                ' passes close every tab.
                TabControl1.SelectedTab.Dispose()
                tabCount = tabCount - 1
            End While
            tabCount = 0
            TabControl1.Visible = False
            AllPDFToolStripMenuItem.Enabled = False
            CurrentPDFToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub AboutWhatThePdfViewerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutWhatThePdfViewerToolStripMenuItem.Click
        AboutBox1.Visible = True
    End Sub


End Class
