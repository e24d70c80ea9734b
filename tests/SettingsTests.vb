Imports System.IO
Imports System.Windows.Forms
Imports ORCA_Raiin_Bunseki
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SettingsTests
    ''' <summary>
    ''' The tests expect settings to be read from and saved to this INI file beside the assembly.
    ''' Each test deletes it first, so either defaults or the test's own content apply.
    ''' </summary>
    Private ReadOnly strIniPath As String = Path.Combine(Get_AppPath2(), "ORCARaiinBunseki.ini")

    Public Sub New()
        File.Delete(strIniPath)
    End Sub

    <Fact>
    Public Sub Start_ReadsDefaults_AndOptionButtonShowsThem()
        Dim strShown As String = Nothing
        Dim blnData2 As Boolean, blnMatome As Boolean = True
        ' ShowDialog blocks until the dialog closes. A timer ticking on the UI message loop
        ' therefore finds the open frmOption, records its controls and cancels it. Stopping the
        ' timer first keeps later ticks from repeating this.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     Dim opt As frmOption = TryCast(frm, frmOption)
                                     If opt Is Nothing Then Continue For
                                     tmr.Stop()
                                     strShown = opt.txtGozen.Text
                                     blnData2 = opt.optData2.Checked
                                     blnMatome = opt.chkMatome.Checked
                                     opt.cmdCancel.PerformClick()
                                     Exit For
                                 Next
                             End Sub
        Using main As New frmMain
            main.Show()
            ' With no INI file, the expected defaults are 12:00, 18:00, 1 and 0.
            Assert.Equal(New Object() {"12:00", "18:00", 1, 0}, New Object() {strTimeGozen, strTimeGogo, intTaisyoData, intDayMatome})
            tmr.Start()
            main.cmdOption.PerformClick()
        End Using
        tmr.Dispose()
        ' The defaults 1 and 0 are expected to show as the second data option checked and the
        ' matome box unchecked.
        Assert.Equal("12:00", strShown)
        Assert.True(blnData2)
        Assert.False(blnMatome)
        ' Cancelling must not create the INI file.
        Assert.False(File.Exists(strIniPath))
    End Sub

    <Fact>
    Public Sub Save_WritesChosenValues_AndNextStartShowsThem()
        ' Only TimeGogo is preset, so its 17:00 must survive the save while the other keys come
        ' from the form.
        File.WriteAllText(strIniPath, "[Option]" & vbCrLf & "TimeGogo=17:00" & vbCrLf)
        Get_Sys()
        Using opt As New frmOption
            opt.Show()
            opt.optData1.Checked = True
            opt.chkMatome.Checked = True
            opt.txtGozen.Text = "11:30"
            opt.cmdSave.PerformClick()
        End Using
        Dim lines As String() = File.ReadAllLines(strIniPath)
        ' The expected mapping is that optData1 saves TaisyoData=0 and a checked chkMatome saves
        ' DayMatome=1.
        For Each strLine As String In {"TimeGozen=11:30", "TimeGogo=17:00", "TaisyoData=0", "DayMatome=1"}
            Assert.Contains(strLine, lines)
        Next

        ' Scrambling the shared values first proves that the second Get_Sys reloads them from the
        ' file rather than keeping the saved ones.
        strTimeGozen = Nothing : intTaisyoData = 1 : intDayMatome = 0
        Get_Sys()
        Using opt As New frmOption
            opt.Show()
            Assert.Equal("11:30", opt.txtGozen.Text)
            Assert.True(opt.optData1.Checked)
            Assert.True(opt.chkMatome.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_ChangesNothing()
        Dim strIni As String = "[Option]" & vbCrLf & "TimeGozen=10:00" & vbCrLf & "TaisyoData=0" & vbCrLf
        File.WriteAllText(strIniPath, strIni)
        Get_Sys()
        Using opt As New frmOption
            opt.Show()
            opt.optData2.Checked = True
            opt.chkMatome.Checked = True
            opt.txtGozen.Text = "09:00"
            opt.cmdCancel.PerformClick()
        End Using
        Assert.Equal(strIni, File.ReadAllText(strIniPath))
        ' After cancelling, the values match the file: TimeGozen 10:00, TaisyoData 0, and the
        ' absent DayMatome at its default 0.
        Assert.Equal(New Object() {"10:00", 0, 0}, New Object() {strTimeGozen, intTaisyoData, intDayMatome})
    End Sub

    <Fact>
    Public Sub GetSys_ThrowsOnEmptyTaisyoData()
        ' The lower-case section and key are expected to still match. The empty TaisyoData value
        ' is expected to fail number parsing with a FormatException.
        File.WriteAllText(strIniPath, "[option]" & vbCrLf & "taisyodata=" & vbCrLf)
        Assert.Throws(Of FormatException)(Function() Get_Sys())
    End Sub

    <Fact>
    Public Sub Resources_GiveEachBitmap()
        For Each bmp As System.Drawing.Bitmap In {ORCA_Raiin_Bunseki.My.Resources.kumamon, ORCA_Raiin_Bunseki.My.Resources.kumamon0,
                ORCA_Raiin_Bunseki.My.Resources.kumamon1, ORCA_Raiin_Bunseki.My.Resources.kumamon2, ORCA_Raiin_Bunseki.My.Resources.kumamon3}
            Assert.NotNull(bmp)
        Next
    End Sub
End Class
