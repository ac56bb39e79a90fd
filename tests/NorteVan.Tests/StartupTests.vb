Imports NorteVan

''' <summary>
''' The program's start: the main window is My.Forms.Form1 (as My.MyApplication creates it), its
''' settings are written to settings.sup in the working folder on close and read at the next start,
''' and the program log receives lines.
''' </summary>
<Collection("NorteVan UI")>
Public Class StartupTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh GUID-named folder per test instance, so settings and logs from earlier runs cannot
    ''' satisfy the assertions.
    ''' </summary>
    Private ReadOnly ConfigFolder As String = Path.Combine(Path.GetTempPath(), "NorteVan.StartupTests." & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Kept so Dispose can restore the variable for later tests in the same process.
    ''' </summary>
    Private ReadOnly SavedConfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")

    Public Sub New()
        Directory.CreateDirectory(ConfigFolder)
        ' Set before any form is created, because the test expects the working folder under this
        ' root (ConfigFolder\VelreFen\1GP122).
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigFolder)
    End Sub

    Private Shared Function StartMainWindow() As Form1
        ' This is the My.Forms default instance, so after Close the next access here yields a
        ' newly built form that must load its settings from disk.
        Dim Main As Form1 = NorteVan.My.MyProject.Forms.Form1
        Main.Show()
        ' Lets the load and show handlers run before the caller inspects controls.
        Application.DoEvents()
        Return Main
    End Function

    <Fact>
    Public Sub MainWindowKeepsItsSettingsAcrossStartsAndLogs()
        Dim Main As Form1 = StartMainWindow()
        Assert.True(Main.TabControl1.TabCount >= 2)
        Main.TORNETRAResourceComboBox.Text = "TCPIP0::127.0.0.1::inst0::INSTR"
        Main.LoggingCh1CheckBox.Checked = True
        Form1.ProgramLogging("startup test")
        Main.Close()
        ' Pumps messages so the closing handlers finish writing settings.sup before the file
        ' checks.
        Application.DoEvents()

        Dim WorkingFolder As String = Path.Combine(ConfigFolder, "VelreFen", "1GP122")
        Dim Settings As String = Path.Combine(WorkingFolder, "settings.sup")
        Assert.True(File.Exists(Settings))
        Assert.Equal("RS_1GP122_SETUP", File.ReadAllLines(Settings)(0))
        Assert.Contains(File.ReadAllLines(Path.Combine(WorkingFolder, "1GP122.log")), Function(l) l.EndsWith("startup test"))

        Main = StartMainWindow()
        Try
            Assert.Equal("TCPIP0::127.0.0.1::inst0::INSTR", Main.TORNETRAResourceComboBox.Text)
            Assert.True(Main.LoggingCh1CheckBox.Checked)
        Finally
            Main.Close()
            Application.DoEvents()
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", SavedConfig)
        Try
            ' A leftover locked file only raises IOException, which is ignored.
            Directory.Delete(ConfigFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
