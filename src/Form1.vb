''' <summary>
''' Runs one of three embedded batch scripts, chosen by the icon and thumbnail check boxes. After
''' the user confirms, it closes every Explorer process, writes the script to a temporary file
''' beside the executable, runs it elevated through cmd.exe and then deletes the file. The three
''' branches differ only in the resource name and in how a "No" answer ends the handler. During one
''' click the status label moves from "Ready" to "Processing" to "Finished Rebuilding", and the
''' other handlers swap two stacked panels or open web pages.
''' </summary>
Public Class Form1

    Private Sub btnre_Click(sender As Object, e As EventArgs) Handles btnre.Click
        ' When both boxes are checked, that case wins and selects the combined script. With
        ' neither box checked, the user only gets a prompt and nothing runs.
        If chkicon.Checked = True And chkthumb.Checked = True Then
            Dim result As Integer = MsgBox("All open File Explorer windows will be closed! Do you want to continue?", MsgBoxStyle.YesNo)
            If result = DialogResult.Yes Then
                ' Each Explorer process is killed and then waited on, so the script starts only
                ' after all of them have exited. If one process fails, its message is shown and
                ' the loop moves on, so the script still runs.
                For Each p As Process In Process.GetProcessesByName("explorer")
                    Try
                        p.Kill()
                        p.WaitForExit()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Next
                lblstatus.Text = "Processing"
                Dim assem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
                Dim text As String
                ' The manifest name is the root namespace plus the embedded file name. If no such
                ' resource exists, the stream is Nothing and the StreamReader constructor throws.
                Using s = New IO.StreamReader(assem.GetManifestResourceStream("Icon_Cache_Rebuilder.both.txt"))
                    text = s.ReadToEnd()
                End Using
                ' Any earlier temp.bat in the startup folder is overwritten.
                IO.File.WriteAllText(Application.StartupPath & "\" & "temp.bat", text)
                Dim Proc As New Process
                ' The path is quoted so that a startup folder containing spaces stays a single
                ' argument. The /c switch makes cmd.exe exit once the script ends, which lets
                ' WaitForExit return.
                Dim argus As String = "/c """ & Application.StartupPath & "\" & "temp.bat"""
                With Proc.StartInfo
                    .FileName = "cmd.exe"
                    .Arguments = argus
                    ' The runas verb needs UseShellExecute to raise the elevation prompt. If the
                    ' user declines it, Start throws and the rest of this handler does not run,
                    ' including the cleanup.
                    .Verb = "runas"
                    .UseShellExecute = True
                End With
                ' cmd.exe runs the script, and the batch file is deleted only once it has exited.
                Proc.Start()
                ' The UI thread is blocked until the elevated script finishes.
                Proc.WaitForExit()
                If IO.File.Exists(Application.StartupPath + "\" & "temp.bat") Then
                    IO.File.Delete(Application.StartupPath + "\" & "temp.bat")
                End If
                lblstatus.Text = "Finished Rebuilding"
                MsgBox("Finished Rebuilding! Please restart your computer for changes to take affect!")
            End If
        ElseIf chkicon.Checked = True Then
            Dim result As Integer = MsgBox("All open File Explorer windows will be closed! Do you want to continue?", MsgBoxStyle.YesNo)
            If result = DialogResult.Yes Then
                For Each p As Process In Process.GetProcessesByName("explorer")
                    Try
                        p.Kill()
                        p.WaitForExit()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Next
                lblstatus.Text = "Processing"
                Dim assem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
                Dim text As String
                ' Same sequence as the first branch, with the icon-only script.
                Using s = New IO.StreamReader(assem.GetManifestResourceStream("Icon_Cache_Rebuilder.icon.txt"))
                    text = s.ReadToEnd()
                End Using
                IO.File.WriteAllText(Application.StartupPath & "\" & "temp.bat", text)
                Dim Proc As New Process
                Dim argus As String = "/c """ & Application.StartupPath & "\" & "temp.bat"""
                With Proc.StartInfo
                    .FileName = "cmd.exe"
                    .Arguments = argus
                    .Verb = "runas"
                    .UseShellExecute = True
                End With
                Proc.Start()
                Proc.WaitForExit()
                If IO.File.Exists(Application.StartupPath + "\" & "temp.bat") Then
                    IO.File.Delete(Application.StartupPath + "\" & "temp.bat")
                End If
                lblstatus.Text = "Finished Rebuilding"
                MsgBox("Finished Rebuilding! Please restart your computer for changes to take affect!")
            End If
        ElseIf chkthumb.Checked = True Then
            Dim result As Integer = MsgBox("All open File Explorer windows will be closed! Do you want to continue?", MsgBoxStyle.YesNo)
            ' Exiting early here has the same effect as the nested If used by the other two
            ' branches.
            If result <> DialogResult.Yes Then Exit Sub
            For Each p As Process In Process.GetProcessesByName("explorer")
                Try
                    p.Kill()
                    p.WaitForExit()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Next
            lblstatus.Text = "Processing"
            Dim assem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim text As String
            ' Thumbnail-only script; the remaining steps mirror the first branch.
            Using s = New IO.StreamReader(assem.GetManifestResourceStream("Icon_Cache_Rebuilder.thumbnail.txt"))
                text = s.ReadToEnd()
            End Using
            IO.File.WriteAllText(Application.StartupPath & "\" & "temp.bat", text)
            Dim Proc As New Process
            Dim argus As String = "/c """ & Application.StartupPath & "\" & "temp.bat"""
            With Proc.StartInfo
                .FileName = "cmd.exe"
                .Arguments = argus
                .Verb = "runas"
                .UseShellExecute = True
            End With
            Proc.Start()
            Proc.WaitForExit()
            If IO.File.Exists(Application.StartupPath + "\" & "temp.bat") Then
                IO.File.Delete(Application.StartupPath + "\" & "temp.bat")
            End If
            lblstatus.Text = "Finished Rebuilding"
            MsgBox("Finished Rebuilding! Please restart your computer for changes to take affect!")
        Else
            MsgBox("Please select appropriate checkbox!")
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the initial status shown before any rebuild.
        lblstatus.Text = "Ready"
    End Sub

    Private Sub btnabt_Click(sender As Object, e As EventArgs) Handles btnabt.Click
        ' The about panel and pnlm occupy the same area, so bringing one to the front hides the
        ' other. Button1 reverses this.
        pnlabout.BringToFront()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' PictureBox1, PictureBox2 and Label4 all open the same page; Button2 and Label1 each open
        ' a different address.
        Process.Start("http://www.pcguides.example")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Process.Start("http://www.pcguides.example/icon-cache-rebuilder")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Process.Start("https://www.facebook.com/sam.developer")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        pnlm.BringToFront()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Process.Start("http://www.pcguides.example")
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Process.Start("http://www.pcguides.example")
    End Sub
End Class
