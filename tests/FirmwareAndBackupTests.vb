Imports System.IO

Public Class FirmwareAndBackupTests
    Inherits WithDoser

    ''' <summary>
    ''' Each test instance gets a fresh GUID-named folder, which keeps its image and backup files
    ''' apart from those of other tests.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "drasarex-" & Guid.NewGuid().ToString("N"))).FullName

    ' 40000 bytes are 313 blocks, so the block number passes 255 and wraps; 64000 bytes, the
    ' largest image, fill 500 blocks exactly and take a whole block of padding.
    <Theory>
    <InlineData(1000)>
    <InlineData(40000)>
    <InlineData(64000)>
    Public Sub FirmwareUpgradeHandsTheImageToTheBootloader(ByVal size As Integer)
        ' size - 1 is the array's upper bound, so the array holds exactly size bytes.
        Dim image(size - 1) As Byte
        ' Seeding Random with the size makes each case's image the same on every run.
        Call New Random(size).NextBytes(image)
        Dim file As String = Path.Combine(folder, "image.bin")
        IO.File.WriteAllBytes(file, image)
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ClickAnswering(form.Button25, file)
        Assert.Contains("Firmware updated", form.RTB1.Text)
        Assert.Equal(image, IO.File.ReadAllBytes(doser.StateFile("firmware.bin")))
        form.Close()
    End Sub

    <Fact>
    Public Sub MemoryBackupIsRestoredToAnotherDoser()
        Dim file As String = Path.Combine(folder, "memory.mbf")
        ' The file exists before the save, so the save dialog asks whether to replace it, and
        ' ClickAnswering accepts with the default button.
        IO.File.WriteAllText(file, "")
        FirstStart()
        Dim form As Form1 = Connect(doser)
        WriteRegister(form, 900, 1234)
        WriteRegister(form, 1224, 77)
        ClickAnswering(form.Button59, file)
        ' The form disposes itself after a backup, so a new form is connected for the restore.
        Assert.True(form.IsDisposed)

        Using other As New DoserStandIn()
            form = Connect(other)
            ClickAnswering(form.Button78, file)
            Assert.Equal("Doser configuration successfully restored!", form.RTB1.Text)
            Assert.Equal("1234", other.Register(900))
            Assert.Equal("77", other.Register(1224))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareUpgradeStopsWhenTheDoserDoesNotReset()
        Dim file As String = Path.Combine(folder, "image.bin")
        IO.File.WriteAllBytes(file, New Byte(999) {})
        FirstStart()
        Dim form As Form1 = Connect(doser)
        doser.Silence()
        ClickAnswering(form.Button25, file)
        Assert.Contains("Connection attempt error.", Messages)
        Assert.Contains("Firmware update cancelled.", form.RTB1.Text)
        Assert.DoesNotContain("Firmware updated", form.RTB1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub CancelledRestoreSendsNothingAndCancelledBackupSaysSo()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' Cancelling the open dialog must leave exactly one message box and write nothing.
        ' Register 1660 keeps "0" and register 2 stays unwritten.
        ClickAnswering(form.Button78, Nothing)
        Assert.Single(Messages)
        Assert.Equal("0", doser.Register(1660))
        Assert.Null(doser.Register(2))
        Assert.DoesNotContain("restored", form.RTB1.Text)

        ClickAnswering(form.Button111, Nothing)
        Assert.Single(Messages)
        Assert.DoesNotContain("restored", form.RTB1.Text)

        ' Even a cancelled backup closes the form after its single message box.
        ClickAnswering(form.Button110, Nothing)
        Assert.Single(Messages)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub CalibrationBackupIsRestoredWithTheCalibrationRegisters()
        Dim file As String = Path.Combine(folder, "calibration.mbf")
        IO.File.WriteAllText(file, "")
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' Registers 140, 142, 144, 146 and 148 receive 640 through 648, one distinct value per
        ' address.
        For address As Integer = 140 To 148 Step 2
            WriteRegister(form, address, 500 + address)
        Next
        ClickAnswering(form.Button110, file)
        Assert.True(form.IsDisposed)

        Using other As New DoserStandIn()
            form = Connect(other)
            ClickAnswering(form.Button111, file)
            Assert.Equal("Doser configuration successfully restored!", form.RTB1.Text)
            For address As Integer = 140 To 148 Step 2
                Assert.Equal((500 + address).ToString(), other.Register(address))
            Next
            form.Close()
        End Using
    End Sub

End Class
