' Stand-in for the PACS viewer hvl.exe: a window that shows the command line it was started with.
Imports System.Drawing
Imports System.Windows.Forms

Namespace hvl
    Module hvlMain
        Sub Main()
            Using frm As New Form, txt As New TextBox
                frm.Text = "PACS Viewer (hvl)" : frm.ClientSize = New Size(600, 200)
                txt.Multiline = True : txt.ReadOnly = True : txt.Dock = DockStyle.Fill : txt.ScrollBars = ScrollBars.Vertical
                txt.Text = String.Join(vbCrLf, Environment.GetCommandLineArgs())
                frm.Controls.Add(txt)
                Application.Run(frm)
            End Using
        End Sub
    End Module
End Namespace
