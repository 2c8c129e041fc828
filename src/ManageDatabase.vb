''' <summary>
''' Backs up and restores the application's Access database by plain file copies under AppPath.
''' Backup copies data\ShoeShop.mdb into BackupFolder under a name stamped with the current time.
''' Restore overwrites that same data file with whatever path txtbrowse holds, which the browse
''' button fills from a file dialog. Each copy runs only when its source file exists, and any error
''' is shown in a message box rather than raised.
''' </summary>
Public Class ManageDatabase
    Dim str As String
    Private Sub ManageDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblbackupfilename.Text = "Ex. VegFruitPOS_" & System.DateTime.Now.ToString("dd_MM_yyyy_hh_mm_ss") & ".db"

    End Sub

    Private Sub cmdbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbackup.Click
        Dim str1, str2 As String
        Try
            str1 = AppPath & "\data\ShoeShop.mdb"
            ' Copy without overwrite raises an error when a file of this name already exists, and
            ' the Catch then shows it.
            str2 = AppPath & "\BackupFolder\ShoeShop_" & System.DateTime.Now.ToString("dd_MM_yyyy_hh_mm_ss") & ".mdb"
            If System.IO.File.Exists(str1) = True Then
                System.IO.File.Copy(str1, str2)
                MessageBox.Show("Database Backup Completed", "BackUp", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BackUp Error", MessageBoxButtons.OK)
        End Try

    End Sub

    Private Sub cmdupload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdupload.Click
        OpenFileDialog1.InitialDirectory = AppPath & "\BackupFolder"
        OpenFileDialog1.Filter = "All Files|*.*|database Files|*.mdb"
        OpenFileDialog1.FileName = ""

        OpenFileDialog1.ShowDialog()
        ' FileName was cleared above, so a cancelled dialog leaves it empty and restore then
        ' copies nothing.
        str = OpenFileDialog1.FileName
        txtbrowse.Text = str

    End Sub

    Private Sub cmdrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrestore.Click
        Try
            Dim s, k As String
            s = txtbrowse.Text
            k = AppPath & "\data\ShoeShop.mdb"
            If System.IO.File.Exists(s) = True Then
                ' True lets the copy replace the live database file.
                System.IO.File.Copy(s, k, True)
                MessageBox.Show("Database Restore Completed", "ReStore", MessageBoxButtons.OK)
            End If
            ' The box is cleared whether or not a file was found.
            txtbrowse.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ReStore Error", MessageBoxButtons.OK)
        End Try

    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

End Class
