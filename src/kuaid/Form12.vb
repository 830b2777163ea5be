' On each activation the form selects a default entry in every list box. The button click copies
' each list's displayed text into shared kuaid members, turns the output-mode choice into a
' number, and closes the form.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Namespace kuaid
Public Class Form12
    Private Sub Form12_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This runs on every activation, not only the first, so giving focus back to the dialog resets
    ''' any earlier picks to these defaults.
    ''' </summary>
    Private Sub Form12_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        XSourceList.Text = "100"
        YSourceList.Text = "100"
        XTargetList.Text = "12000"
        YTargetList.Text = "12000"
        kdstring01.Text = "图号"
        ExtractList.Text = "属性"
        kdscount.Text = "21"
        TypeList.Text = "单点方式输出"
        kdlayer.Text = "0"
        SegmentOneList1.Text = "16"
        SegmentOneList2.Text = "10"
        SegmentOneList3.Text = "32"
        SegmentOneList4.Text = "20"
        SegmentTwoList1.Text = "2.5"
        SegmentTwoList2.Text = "10"
        SegmentTwoList3.Text = "1"
        SegmentTwoList4.Text = "5.5"
    End Sub

    ''' <summary>
    ''' Each setting is read from its list's current Text, so a list the user left untouched passes
    ''' on its activation default.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        kuaid.kdx01 = XSourceList.Text
        kuaid.kdy01 = YSourceList.Text
        kuaid.kdx02 = XTargetList.Text
        kuaid.kdy02 = YTargetList.Text
        kuaid.kdstring01 = kdstring01.Text
        kuaid.kdstring02 = ExtractList.Text
        kuaid.kdscount = kdscount.Text
        ' Only this exact single-point text gives 2; the layer-mode entry or any other text gives
        ' 1.
        If TypeList.Text = "单点方式输出" Then
            kuaid.kdtypec = 2
        Else
            kuaid.kdtypec = 1
        End If
        kuaid.kdlayer = kdlayer.Text
        kuaid.js01 = SegmentOneList1.Text
        kuaid.js02 = SegmentOneList2.Text
        kuaid.js03 = SegmentOneList3.Text
        kuaid.js04 = SegmentOneList4.Text
        kuaid.js11 = SegmentTwoList1.Text
        kuaid.js12 = SegmentTwoList2.Text
        kuaid.js13 = SegmentTwoList3.Text
        kuaid.js14 = SegmentTwoList4.Text

        Me.Close()
    End Sub
End Class
End Namespace
