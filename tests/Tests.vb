' Runs the add-in's commands through the host example, as a user types them.
Imports System.IO
Imports Autodesk.AutoCAD.DatabaseServices
Imports NUnit.Framework

Public Class Tests
    Private Function RunHost(ByVal typed As String) As String
        HostApplicationServices.WorkingDatabase = New Database()
        Dim output As New StringWriter()
        Console.SetIn(New StringReader(typed))
        Console.SetOut(output)
        Host.Main({GetType(kuaid.Interactive).Assembly.Location})
        Return output.ToString()
    End Function

    <Test>
    Public Sub AddPolyDrawsEachPolyline()
        Dim output As String = RunHost("AddPoly" & vbLf & "0,0" & vbLf & "100,0" & vbLf & "100,50" & vbLf & vbLf & "2" & vbLf & "1" & vbLf &
                                       "AddPoly" & vbLf & "10,10" & vbLf & "20,30" & vbLf & vbLf & "3" & vbLf & "4" & vbLf)
        StringAssert.EndsWith("Polyline: 0,0 / 100,0 / 100,50; width 2; colour 1" & vbLf &
                              "Polyline: 10,10 / 20,30; width 3; colour 4" & vbLf & "命令: " & vbLf, output.Replace(vbCr, ""))
    End Sub

    <Test>
    Public Sub AddPolyCancelledDrawsNothing()
        For Each typed As String In {"AddPoly" & vbLf, "AddPoly" & vbLf & "0,0" & vbLf & "5,5" & vbLf & vbLf & "2" & vbLf}
            StringAssert.DoesNotContain("Polyline", RunHost(typed))
        Next
    End Sub

    Private Sub RunSettings(ByVal onActivated As Action(Of kuaid.Form12))
        Dim form As kuaid.Form12 = WindowInterop.FormLauncher.Form12Instance
        Dim handler As EventHandler = Sub() onActivated(form)
        AddHandler form.Activated, handler
        RunHost("KdSettings" & vbLf)
        RemoveHandler form.Activated, handler
    End Sub

    <Test>
    Public Sub KdSettingsKeepsThePicks()
        Dim defaults As String = Nothing
        RunSettings(Sub(form)
                        defaults = form.XSourceList.Text & " " & form.TypeList.Text & " " & form.SegmentTwoList4.Text
                        form.XSourceList.Text = "150"
                        form.kdstring01.Text = "图名"
                        form.kdlayer.Text = "BT2"
                        form.SegmentOneList4.Text = "45"
                        form.Button1.PerformClick()
                    End Sub)
        Assert.AreEqual("100 单点方式输出 5.5", defaults)
        Assert.AreEqual({"150", "100", "12000", "图名", "属性", "21", "BT2", "16", "45", "2.5", "5.5"},
                        {kuaid.kdx01, kuaid.kdy01, kuaid.kdx02, kuaid.kdstring01, kuaid.kdstring02, kuaid.kdscount, kuaid.kdlayer, kuaid.js01, kuaid.js04, kuaid.js11, kuaid.js14})
    End Sub

    <Test>
    Public Sub KdSettingsOutputModeAndClosing()
        RunSettings(Sub(form)
                        form.TypeList.Text = "图层方式输出"
                        form.Button1.PerformClick()
                    End Sub)
        Assert.AreEqual(1, kuaid.kdtypec)
        RunSettings(Sub(form) form.Button1.PerformClick())
        Assert.AreEqual(2, kuaid.kdtypec)
        RunSettings(Sub(form)
                        form.TypeList.Text = "图层方式输出"
                        form.kdlayer.Text = "CB"
                        form.Close()
                    End Sub)
        Assert.AreEqual(2, kuaid.kdtypec)
        Assert.AreEqual("0", kuaid.kdlayer)
    End Sub
End Class
