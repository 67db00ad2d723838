''' <summary>
''' Drives Form1 as the program builds it: mouse events are raised on its real controls and the
''' message box that the click timer shows is read and closed here.
''' </summary>
Public Class Form1Tests

#Region "Helpers"

  Dim fForm As New MultiClick.Form1

  ''' <summary>
  ''' The form itself for "Form1", else its control of that name.
  ''' </summary>
  Private Function Target(ByVal aName As String) As Control
    If aName = "Form1" Then Return fForm
    Return fForm.Controls(aName)
  End Function

  ''' <summary>
  ''' Raises MouseClick, or MouseDoubleClick, on the named target as the window system would.
  ''' </summary>
  Private Sub Click(ByVal aName As String, ByVal aButton As MouseButtons, ByVal aX As Int32, ByVal aY As Int32, _
                    Optional ByVal aDouble As Boolean = False)
    Dim lMethod As String = If(aDouble, "OnMouseDoubleClick", "OnMouseClick")
    GetType(Control).GetMethod(lMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
      .Invoke(Target(aName), New Object() {New MouseEventArgs(aButton, If(aDouble, 2, 1), aX, aY, 0)})
  End Sub

  ''' <summary>
  ''' Pumps messages until the click timer has ticked, then returns the text of the message box it
  ''' shows, after closing it.
  ''' </summary>
  Private Function Report() As String
    Dim lText As String = Nothing
    Dim lCloser As New Timer With {.Interval = 50}
    AddHandler lCloser.Tick, _
      Sub()
        For Each lOpen As Form In Application.OpenForms
          If lOpen.GetType().Name = "MessageBoxForm" Then
            lText = CStr(lOpen.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or _
                                                   Reflection.BindingFlags.Instance).GetValue(lOpen))
            lOpen.Close()
            Exit For
          End If
        Next
      End Sub
    lCloser.Start()
    Dim lUntil As DateTime = DateTime.Now.AddSeconds(10)
    While lText Is Nothing AndAlso DateTime.Now < lUntil
      Application.DoEvents()
      Threading.Thread.Sleep(10)
    End While
    lCloser.Dispose()
    Return lText
  End Function

#End Region '   Helpers

#Region "Start"

  <Fact>
  Public Sub ProgramOpensForm1WithThePenguinImage()
    Dim lImage As Image = Nothing
    Dim lShown As Boolean
    Dim lWatcher As New Timer With {.Interval = 200}
    AddHandler lWatcher.Tick, _
      Sub()
        For Each lOpen As Form In Application.OpenForms
          If TypeOf lOpen Is MultiClick.Form1 Then
            lShown = lOpen.Visible
            lImage = CType(lOpen.Controls("PictureBox1"), PictureBox).Image
            lWatcher.Stop()
            lOpen.Close()
            Exit For
          End If
        Next
      End Sub
    lWatcher.Start()
    GetType(MultiClick.Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
    Assert.True(lShown)
    Assert.NotNull(lImage)
    Assert.Equal(New Size(613, 404), lImage.Size)
  End Sub

#End Region '   Start

#Region "MultiClick"

  <Fact>
  Public Sub ThreeQuickClicksAreReportedAsOneMultiClick()
    Click("Button1", MouseButtons.Left, 20, 10)
    Click("Button1", MouseButtons.Left, 20, 10)
    Click("Button1", MouseButtons.Left, 20, 10)
    Dim lReport As String = Report()
    Assert.Contains("Number of clicks for [Button1] are [3].", lReport)
    Assert.Contains("Mouse button clicked was [Left].", lReport)
  End Sub

  <Theory>
  <InlineData("Button1")>
  <InlineData("Form1")>
  <InlineData("Label1")>
  <InlineData("PictureBox1")>
  <InlineData("RichTextBox1")>
  <InlineData("TextBox1")>
  Public Sub EachTargetIsReportedUnderItsOwnName(ByVal aName As String)
    Click(aName, MouseButtons.Right, 5, 5)
    Assert.Contains("Number of clicks for [" & aName & "] are [1].", Report())
  End Sub

  <Theory>
  <InlineData("Label1", "Left", 20)>
  <InlineData("Button1", "Right", 20)>
  <InlineData("Button1", "Left", 100)>
  Public Sub AClickOutsideTheSequenceStartsAgainAtOne(ByVal aName As String, ByVal aButton As String, ByVal aX As Int32)
    Click("Button1", MouseButtons.Left, 20, 10)
    Click("Button1", MouseButtons.Left, 20, 10)
    Click(aName, CType([Enum].Parse(GetType(MouseButtons), aButton), MouseButtons), aX, 10)
    Dim lReport As String = Report()
    Assert.Contains("Number of clicks for [" & aName & "] are [1].", lReport)
    Assert.Contains("Mouse button clicked was [" & aButton & "].", lReport)
  End Sub

  ''' <summary>
  ''' The area is centred on the first click, so a click up and left of it still counts; so does a
  ''' quick second click that arrives as MouseDoubleClick.
  ''' </summary>
  <Theory>
  <InlineData(False)>
  <InlineData(True)>
  Public Sub AClickInTheSequenceCounts(ByVal aDouble As Boolean)
    Dim lSize As Size = SystemInformation.DoubleClickSize
    Click("PictureBox1", MouseButtons.Left, 50, 50)
    Click("PictureBox1", MouseButtons.Left, 50 - lSize.Width \ 2, 50 - lSize.Height \ 2, aDouble)
    Assert.Contains("Number of clicks for [PictureBox1] are [2].", Report())
  End Sub

#End Region '   MultiClick

End Class
