''' <summary>
''' Drives the create window to write a file of a typed size and fill, and learns the outcome from
''' the caption of each message box it raises.
''' </summary>
Public Class CreateTests
    Private Function Create(ByVal size As String, ByVal fill As Integer) As String
        Dim target As String = Path.Combine(NewFolder(), "ZERO Binary")
        With Forms.create
            .Show()
            .TextBox1.Text = target
            .TextBox2.Text = size
            .FillModeComboBox.SelectedIndex = fill
            ' A numeric size must raise exactly one box, captioned Success; any other size must
            ' raise one box captioned Error.
            Assert.Equal({If(IsNumeric(size), "Success", "Error")}, Answering(AddressOf .Button2.PerformClick))
        End With
        Return target
    End Function

    <Fact>
    Public Sub WritesExactlyTheSizeTypedInTheFillChosen()
        ' Two 2097152-byte blocks plus 1000 bytes, 4195304 in all, so a partial block follows
        ' whole ones.
        Dim size As Integer = 2 * 2097152 + 1000
        Dim target As String = Create(size.ToString(), 1)
        Dim ones() As Byte = File.ReadAllBytes(target)
        File.Delete(target)
        Assert.Equal(size, ones.Length)
        Assert.True(ones.All(Function(b) b = 255))

        ' Fill index 0 with size 50 must give 50 zero bytes, New Byte(49) being 50 long.
        Assert.Equal(New Byte(49) {}, File.ReadAllBytes(Create("50", 0)))
    End Sub

    <Fact>
    Public Sub NonNumericSizeWritesNothing()
        Assert.False(File.Exists(Create("12ab", 0)))
    End Sub

    <Fact>
    Public Sub WriteErrorIsNotReportedAsSuccess()
        With Forms.create
            .Show()
            ' The missing parent folder makes the write fail, so the one box raised must not say
            ' Success.
            .TextBox1.Text = Path.Combine(NewFolder(), "missing", "ZERO Binary")
            .TextBox2.Text = "50"
            Assert.NotEqual("Success", Assert.Single(Answering(AddressOf .Button2.PerformClick)))
        End With
    End Sub
End Class
