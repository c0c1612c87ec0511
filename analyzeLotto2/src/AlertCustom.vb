' Shows a custom alert balloon and provides a file comparer that sorts by modification time. When
' the balloon loads, it puts ART1 into LabelX1, wrapped between two looked-up strings. It then
' sizes labelX2's font from ART1's numeric value and shows ART2 in that label. Clicking an item on
' Bar2 closes the balloon. The comparer is independent of the balloon and orders FileInfo objects
' newest first.
Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class AlertCustom
    Inherits Balloon

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Any item clicked on Bar2 dismisses the balloon.
    ''' </summary>
    Private Sub Bar2_ItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles Bar2.ItemClick
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub ReflectionImage1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReflectionImage1.Click

    End Sub

    Private Sub AlertCustom_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LabelX1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1786) & ART1 & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1804)
        ' The first threshold that ART1 exceeds picks the size, so a larger value gets a smaller
        ' font. For example, 150 fails the 200 test, passes the 100 test and gets 12 point, while
        ' 10 or less falls through to 25 point. Each branch calls CInt, which throws if ART1 is
        ' not numeric.
        If CInt(ART1) > 200 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 9.8!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        ElseIf CInt(ART1) > 100 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        ElseIf CInt(ART1) > 80 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 13.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        ElseIf CInt(ART1) > 60 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 15.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        ElseIf CInt(ART1) > 40 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 17.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        ElseIf CInt(ART1) > 20 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 18.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        ElseIf CInt(ART1) > 10 Then
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 20.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        Else
            labelX2.Font = New Font(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(1116), 25.0!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
        End If
        labelX2.Text = ART2
    End Sub
End Class

Public Class clsCompareFileInfo
    Implements IComparer
    ''' <summary>
    ''' The comparer compares y to x, the reverse of the usual order, so a sort puts the most recent
    ''' LastWriteTime first. Both arguments must be FileInfo, or the casts throw.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim f2 As FileInfo = CType(y, FileInfo)
        Dim f1 As FileInfo = CType(x, FileInfo)
        Return DateTime.Compare(f2.LastWriteTime, f1.LastWriteTime)
    End Function

End Class
