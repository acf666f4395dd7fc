''' <summary>
''' Checks that each settings tab keeps what its Apply button stores and that Cancel puts the boxes
''' back to the last applied values. Browse fills the path through the file dialog, which the Ui
''' answerer completes with Ui.FileName.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub OutputSettingsBrowseApplyAndCancel()
        ' An existing empty file with an .mdb extension for the dialog to pick.
        Dim database = IO.Path.ChangeExtension(IO.Path.GetTempFileName(), ".mdb")
        IO.File.WriteAllText(database, "")
        Dim main = OpenMain()
        Ui.FileName = database
        Click(main, "BtnBrowse")
        Assert.Equal(database, Text(main, "TxtDBPath"))
        ' The answerer records the dialog caption and its combo box texts; the one dialog shown
        ' must offer Access files.
        Assert.Contains("Access Files", Messages.Single())
        Type(main, "TxtClassID", "5")
        Click(main, "BtnOPApply")
        Type(main, "TxtDBPath", "other.mdb")
        Type(main, "TxtClassID", "six")
        ' Edits that were never applied are thrown away by Cancel.
        Click(main, "BtnOPCancel")
        Assert.Equal({database, "5"}, {Text(main, "TxtDBPath"), Text(main, "TxtClassID")})
        ' A class number that does not convert keeps the old one; the path is stored all the same.
        Type(main, "TxtDBPath", "other.mdb")
        Type(main, "TxtClassID", "six")
        Click(main, "BtnOPApply")
        Click(main, "BtnOPCancel")
        ' Cancel after Apply shows what Apply kept: the new path, but the old class 5.
        Assert.Equal({"other.mdb", "5"}, {Text(main, "TxtDBPath"), Text(main, "TxtClassID")})
    End Sub

    <Fact>
    Public Sub AddressSettingsApplyAndCancel()
        Dim main = OpenMain()
        Dim digits = Find(Of NumericUpDown)(main, "NUDForceFormat")
        Type(main, "TxtComUrl", "http://127.0.0.1/p*.html")
        Type(main, "TxtNFrom", "3")
        Type(main, "TxtNTo", "12")
        Run(Sub() Find(Of CheckBox)(main, "CheUseFormat").Checked = True)
        Assert.True(Run(Function() digits.Enabled))
        Run(Sub() digits.Value = 4)
        ' Applied: From 3, To 12, four-digit format on.
        Click(main, "BtnSUApply")
        ' A From that does not convert leaves the later settings as they were.
        Type(main, "TxtComUrl", "http://127.0.0.1/q*.html")
        Type(main, "TxtNFrom", "x")
        Type(main, "TxtNTo", "99")
        Run(Sub() Find(Of CheckBox)(main, "CheUseFormat").Checked = False)
        ' Unchecking the box disables the digit count.
        Assert.False(Run(Function() digits.Enabled))
        Click(main, "BtnSUApply")
        Click(main, "BtnSUCancel")
        ' The new address is kept though From fails, while To 99 and the unchecked box are not, so
        ' the stored settings stay 3, 12 and 4 digits.
        Assert.Equal({"http://127.0.0.1/q*.html", "3", "12", "4"},
                     {Text(main, "TxtComUrl"), Text(main, "TxtNFrom"), Text(main, "TxtNTo"), Text(main, "NUDForceFormat")})
        Assert.True(Run(Function() Find(Of CheckBox)(main, "CheUseFormat").Checked AndAlso digits.Enabled))
    End Sub

    <Fact>
    Public Sub FilterSettingsApplyAndCancel()
        Dim main = OpenMain()
        Dim boxes = {"TxtTBS", "TxtTAE", "TxtCBS", "TxtCAE"}
        For Each box In boxes
            Type(main, box, "<" & box & ">")
        Next
        Click(main, "BtnFRApply")
        For Each box In boxes
            Type(main, box, "")
        Next
        Click(main, "BtnFRCancel")
        ' Cancel after blanking the boxes restores each applied marker, such as "<TxtTBS>".
        Assert.Equal(boxes.Select(Function(box) "<" & box & ">"), boxes.Select(Function(box) Text(main, box)))
    End Sub
End Class
