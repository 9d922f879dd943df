Imports System.IO

Public Class FirmwareAndBackupTests
    Inherits WithDoser

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "drasarex-" & Guid.NewGuid().ToString("N"))).FullName

    ' 40000 bytes are 313 blocks, so the block number passes 255 and wraps.
    <Theory>
    <InlineData(1000)>
    <InlineData(40000)>
    Public Sub FirmwareUpgradeHandsTheImageToTheBootloader(ByVal size As Integer)
        Dim image(size - 1) As Byte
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
        IO.File.WriteAllText(file, "")
        FirstStart()
        Dim form As Form1 = Connect(doser)
        WriteRegister(form, 900, 1234)
        ClickAnswering(form.Button59, file)
        Assert.True(form.IsDisposed)

        Using other As New DoserStandIn()
            form = Connect(other)
            ClickAnswering(form.Button78, file)
            Assert.Equal("Doser configuration successfully restored!", form.RTB1.Text)
            Assert.Equal("1234", other.Register(900))
            Assert.NotNull(other.Register(1222))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationBackupIsRestoredWithTheCalibrationRegisters()
        Dim file As String = Path.Combine(folder, "calibration.mbf")
        IO.File.WriteAllText(file, "")
        FirstStart()
        Dim form As Form1 = Connect(doser)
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
