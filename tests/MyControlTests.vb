''' <summary>
''' Checks MyControl on its own, without a module or a window. It covers how CView renders the
''' stored value in each view style, and how CNTScale divides the stored value for the number box
''' while the track bar keeps it whole. It also checks that the change event fires once for each
''' real change.
''' </summary>
<Collection("Program")>
Public Class MyControlTests
    <Fact>
    Public Sub View_FollowsStyleValueAndBase()
        Dim c As New MyControl With {.CNumMax = 200, .CNTScale = 10, .CNumPoint = 1, .CUnit_init = "Hz"}
        c.CViewStyle = MyControl.CVType.百分比显示
        c.CTrackValue = 1100
        c.CTrackValue_init = 50
        ' In percentage style, 1100 / CNTScale 10 = 110%, and 110% of base 50 is 55.
        Assert.Equal("55Hz", c.CView)
        c.CTrackValue_init = 60
        Assert.Equal("66Hz", c.CView)
        c.CNTScale = 1
        c.CNumMax = 3600
        c.CViewStyle = MyControl.CVType.显示时间
        ' 3661 s is 3600 + 60 + 1.
        c.CTrackValue = 3661
        Assert.Equal("1h 1min 1s", c.CView)
        c.CViewStyle = MyControl.CVType.正常显示
        Assert.Equal("", c.CView)
    End Sub

    <Fact>
    Public Sub CNTScale_MapsStoredAndShownValues()
        ' Set in the designers' order: the maximum before the minimum, the value last.
        Dim c As New MyControl With {.CNTScale = 10, .CNumIncrement = 0.1, .CNumMax = 60, .CNumMin = 50, .CNumPoint = 1, .CTrackValue = 500}
        Assert.Equal(50D, c.NumericUpDown1.Value)
        Assert.Equal(500, c.myTrackBar1.Value)
        c.NumericUpDown1.Value = 55.5D
        Assert.Equal(555, c.CTrackValue)
        c.myTrackBar1.Value = 598
        Assert.Equal(598, c.CTrackValue)
        Assert.Equal(59.8D, c.NumericUpDown1.Value)
    End Sub

    <Fact>
    Public Sub ValueChange_RaisesMyTrackBar1ValueChange()
        Dim c As New MyControl With {.CNumMax = 100}
        Dim Raised As Integer = 0
        AddHandler c.myTrackBar1_ValueChange, Sub(sender, e) Raised += 1
        c.CTrackValue = 5
        ' Setting the same value again raises no second event.
        c.CTrackValue = 5
        Assert.Equal(1, Raised)
        c.myTrackBar1.Value = 7
        Assert.Equal(2, Raised)
    End Sub
End Class
