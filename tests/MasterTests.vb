<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MasterTests

    ''' <summary>
    ''' Starts each form from only the given saved offsets; passing Nothing leaves that key absent,
    ''' so the form falls back to its own default.
    ''' </summary>
    Friend Shared Function ShowMaster(front As String, back As String) As frmMaster
        DeleteSettings()
        If front IsNot Nothing Then SaveSetting("BorderlessPrint", "Master", "F", front)
        If back IsNot Nothing Then SaveSetting("BorderlessPrint", "Master", "B", back)
        Dim frm As New frmMaster
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub DeleteSettings()
        ' DeleteSetting raises an error when the section does not exist yet, as on a first run, so
        ' that error is ignored.
        On Error Resume Next
        DeleteSetting("BorderlessPrint")
    End Sub

    Friend Shared Sub Click(button As XButton)
        ' OnClick is protected on Control, so reflection raises Click directly without clicking on
        ' screen.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Covers saved values, no saved values (0 and 30 expected), and a saved 500 that is expected
    ''' to show as -30.
    ''' </summary>
    <Theory>
    <InlineData("12", "-45", 12, -45)>
    <InlineData(Nothing, Nothing, 0, 30)>
    <InlineData("7", "500", 7, -30)>
    Public Sub StartShowsSavedOffsets(front As String, back As String, expectedFront As Integer, expectedBack As Integer)
        Using frm As frmMaster = ShowMaster(front, back)
            Assert.Equal(CDec(expectedFront), frm.nmFront.Value)
            Assert.Equal(CDec(expectedBack), frm.nmBack.Value)
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        Dim frm As frmMaster = ShowMaster(Nothing, Nothing)
        Click(frm.btnCancel)
        ' No Using block here, since Cancel is expected to dispose the form itself.
        Assert.True(frm.IsDisposed)
    End Sub

End Class
