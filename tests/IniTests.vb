''' <summary>
''' The settings file's rules (module ini), on a file of the test's own.
''' </summary>
Public Class IniTests
    ''' <summary>
    ''' Each test instance gets its own empty temp file from GetTempFileName, and the tests point
    ''' ini.File at it, so the program's own settings file is never touched.
    ''' </summary>
    Private ReadOnly path As String = IO.Path.GetTempFileName()

    <Fact>
    Public Sub GetI_GivesTheDefault_WhereTheFileSectionKeyOrNumberIsMissing()
        ' With the file deleted, lines() returns an empty list, so find gives -1 and GetI returns
        ' the default.
        IO.File.Delete(path)
        眩しカッター.ini.File(path)
        Assert.Equal(-999, 眩しカッター.ini.GetI("last", "top", -999))
        ' The cases that follow are a value that is not a number (left=x), a key found only in
        ' another section (on under [mask]), and a section that is absent ([panel]).
        IO.File.WriteAllText(path, "[last]" & vbLf & "top=12" & vbLf & "left=x" & vbLf & "[mask]" & vbLf & "on=1" & vbLf)
        Assert.Equal(12, 眩しカッター.ini.GetI("last", "top", -999))
        Assert.Equal(6, 眩しカッター.ini.GetI("last", "left", 6))
        Assert.Equal(7, 眩しカッター.ini.GetI("last", "on", 7))
        Assert.Equal(8, 眩しカッター.ini.GetI("panel", "top", 8))
    End Sub

    <Fact>
    Public Sub Write_ReplacesTheKey_AddsANewOneToItsSection_AndKeepsTheOthers()
        IO.File.WriteAllText(path, "[mask]" & vbLf & "on=1" & vbLf & "max=80" & vbLf & vbLf & "[nose]" & vbLf & "on=0" & vbLf)
        眩しカッター.ini.File(path)
        眩しカッター.ini.Write("mask", "on", 0)
        眩しカッター.ini.Write("mask", "hole", 7)
        眩しカッター.ini.Write("panel", "timer", 20)
        ' Traced: on is replaced in place; hole goes in at sect_end, the line after max=80 and
        ' before the blank line; [panel] is missing, so the header and timer=20 are appended.
        Assert.Equal({"[mask]", "on=0", "max=80", "hole=7", "", "[nose]", "on=0", "[panel]", "timer=20"}, IO.File.ReadAllLines(path))
        Assert.Equal(0, 眩しカッター.ini.GetI("nose", "on", 1))
    End Sub
End Class
