''' <summary>
''' Shows the import help dialog. On load, frmMain.ConfigData.ImportVersionCSV picks the template
''' preview image and the window title: 2 selects the version-2 files and any other value selects
''' the version-1 files. Load also checks the startup folder for the documentation PDF and the
''' matching CSV template, then enables or disables the two link labels to match. Each click handler
''' checks again that its file exists before opening it, so a file deleted after load disables its
''' link rather than being started.
''' </summary>
Public Class frmImport

    Private Sub frmImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmMain.ConfigData.ImportVersionCSV = 2 Then
            ImportPictureBox.ImageLocation = System.Windows.Forms.Application.StartupPath & "\data\import-template2.png"
            Me.Text = "Importeren (versie 2)"
        Else
            ImportPictureBox.ImageLocation = System.Windows.Forms.Application.StartupPath & "\data\import-template.png"
            Me.Text = "Importeren (versie 1)"
        End If

        If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\JalmeRix-Documentatie.pdf")) Then
            LinkLabel1.Enabled = True

        Else
            ' Clearing the text as well as disabling hides the documentation link entirely when
            ' the PDF is absent.
            LinkLabel1.Enabled = False
            LinkLabel1.Text = ""
        End If
        ' The template link follows the same version test as the image, so version 2 looks for
        ' Startlijst-Import-Template2.csv.
        If frmMain.ConfigData.ImportVersionCSV = 2 Then
            If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Startlijst-Import-Template2.csv")) Then
                LinkLabel2.Enabled = True
                LinkLabel2.Text = "Import template"
            Else
                LinkLabel2.Enabled = False
                LinkLabel2.Text = "Import template niet gevonden"
            End If
        Else
            If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Startlijst-Import-Template.csv")) Then
                LinkLabel2.Enabled = True
                LinkLabel2.Text = "Import template"
            Else
                LinkLabel2.Enabled = False
                LinkLabel2.Text = "Import template niet gevonden"
            End If
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\JalmeRix-Documentatie.pdf")) Then
            ' Passing a document path lets the system's file association choose the program that
            ' opens the PDF.
            System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\JalmeRix-Documentatie.pdf")
        Else
            LinkLabel1.Enabled = False
            LinkLabel1.Text = ""
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' The version is read again at click time, so the file opened follows the current setting
        ' rather than the one seen at load.
        If (frmMain.ConfigData.ImportVersionCSV = 2) Then
            If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Startlijst-Import-Template2.csv")) Then
                System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\Startlijst-Import-Template2.csv")
            Else
                LinkLabel2.Enabled = False
                LinkLabel2.Text = "Import template niet gevonden"
            End If
        Else
            If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Startlijst-Import-Template.csv")) Then
                System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\Startlijst-Import-Template.csv")
            Else
                LinkLabel2.Enabled = False
                LinkLabel2.Text = "Import template niet gevonden"
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only closes the dialog; no import work is done here.
        Close()
    End Sub
End Class
