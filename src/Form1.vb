Public Class Form1

#Region "Component Declarations"

  Dim fClickArea As Rectangle
  Dim fClickButton As System.Windows.Forms.MouseButtons
  Dim fClickCount As Int32
  ''' <summary>
  ''' Read once when the form is created, so a change to the system setting while running is not
  ''' picked up.
  ''' </summary>
  Dim fClickDelay As Int32 = System.Windows.Forms.SystemInformation.DoubleClickTime
  Dim fClickOwner As String = ""
  Dim fClickSize As Size = System.Windows.Forms.SystemInformation.DoubleClickSize
  ''' <summary>
  ''' WithEvents is required for the Handles clause on the tick handler.
  ''' </summary>
  Dim WithEvents fClickTimer As New System.Windows.Forms.Timer

#End Region '   Component Declarations

#Region "ClickTimer Timer Handler"

  ''' <summary>
  ''' Stopping first makes the tick fire once per sequence, so the modal message box below cannot be
  ''' reached again by a later tick.
  ''' </summary>
  Private Sub ClickTimer_TickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles fClickTimer.Tick
    'The timer has ticked. It's been [fClickDelay] milliseconds since the last click occured.
    fClickTimer.Stop()


    '***************************************************************************************************************************
    '* You must code what you want to happen when the 'n' click on a specific object occurs within this timer processing block.
    '*
    Dim strControl As String
    Dim strMsg As String
    ' These cases must use exactly the same owner strings the click handlers pass in, or the
    ' result is reported as "Unknown Control".
    Select Case fClickOwner
      Case "BUTTON1"
        strControl = "Button1"
      Case "FORM1"
        strControl = "Form1"
      Case "LABEL1"
        strControl = "Label1"
      Case "PICTUREBOX1"
        strControl = "PictureBox1"
      Case "RICHTEXTBOX1"
        strControl = "RichTextBox1"
      Case "TEXTBOX1"
        strControl = "TextBox1"
      Case Else
        'This won't occur but hey...
        strControl = "Unknown Control"
    End Select
    strMsg = "Number of clicks for [" & strControl & "] are [" & fClickCount.ToString & "]."
    strMsg = strMsg & vbCrLf & "Mouse button clicked was [" & fClickButton.ToString & "]."
    strMsg = strMsg & vbCrLf & vbCrLf & "Sub ClickTimerTickHandler needs to be customised to process" _
                              & " the clicks for " & strControl & "."
    '*
    '* So here is where you tell the clicked control to handle its [fClickCount]th... click.
    MsgBox(strMsg)
    '*
    '************************************************************************************************************************
    fClickCount = 0
  End Sub

#End Region '   ClickTimer Handler

#Region "MultiClick Code"

  Private Sub ClickTimer_Click(ByVal aOwnerControl As String, ByVal aMouseButton As System.Windows.Forms.MouseButtons, ByVal aClickPoint As Point)
    'Code to handle the multi-click detection of the [n]th click.

    If fClickTimer.Enabled = True Then
      'OK the timer is running, check that this click falls in the window of this click on this control.
      fClickTimer.Stop()
      ' Owner name, mouse button and position must all match the running sequence. Any mismatch
      ' discards that sequence unreported and starts a new one with this click.
      If fClickOwner = aOwnerControl AndAlso fClickButton = aMouseButton _
                                     AndAlso fClickArea.Contains(aClickPoint) Then
        'This mouse click is within the valid window of [fClickDelay] milliseconds since the last click,
        '                                                  it is within the bounds of [fClickArea] and
        '                                                  it is the same mouse button. Hence a valid click occured.
        fClickCount = fClickCount + 1
        ' Stopping and restarting the timer measures the delay from this latest click, not the
        ' first, so a run of any length continues while each gap stays under fClickDelay.
        fClickTimer.Interval = fClickDelay
        fClickTimer.Start()
      Else
        'Not a valid click or the window has closed. Reset this timer...
        ClickTimer_Initialise(aOwnerControl, aMouseButton, aClickPoint)
      End If
    Else
      'Timer is not running, first click ever on this control or the previous windown had closed.
      ClickTimer_Initialise(aOwnerControl, aMouseButton, aClickPoint)
    End If
  End Sub

  ''' <summary>
  ''' Starts a new sequence with this click as its first: later clicks must come from the same owner
  ''' and mouse button, and fall in the double-click area centred on this click point.
  ''' </summary>
  Private Sub ClickTimer_Initialise(ByVal aOwnerControl As String, ByVal aMouseButton As System.Windows.Forms.MouseButtons, ByVal aClickPoint As Point)
    fClickOwner = aOwnerControl
    fClickButton = aMouseButton
    fClickArea = New Rectangle(aClickPoint.X - fClickSize.Width \ 2, aClickPoint.Y - fClickSize.Height \ 2, _
                               fClickSize.Width, fClickSize.Height)
    fClickCount = 1
    fClickTimer.Interval = fClickDelay
    fClickTimer.Start()
  End Sub

#End Region '   MultiClick Code

#Region "Clickable Controls"

  ''' <summary>
  ''' A quick second click can be reported as MouseDoubleClick instead of MouseClick, so both events
  ''' are routed here; without the second one, clicks in a fast run would be dropped from the count.
  ''' </summary>
  Private Sub Button1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseClick, Button1.MouseDoubleClick
    'Multi-click, or is it simply just a single click?
    ClickTimer_Click("BUTTON1", e.Button, e.Location)
  End Sub

  Private Sub Form1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick, Me.MouseDoubleClick
    'Multi-click, or is it simply just a single click?
    ClickTimer_Click("FORM1", e.Button, e.Location)
  End Sub

  Private Sub Label1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseClick, Label1.MouseDoubleClick
    'Multi-click, or is it simply just a single click?
    ClickTimer_Click("LABEL1", e.Button, e.Location)
  End Sub

  Private Sub PictureBox1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick, PictureBox1.MouseDoubleClick
    'Multi-click, or is it simply just a single click?
    ClickTimer_Click("PICTUREBOX1", e.Button, e.Location)
  End Sub

  Private Sub RichTextBox1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseClick, RichTextBox1.MouseDoubleClick
    'Multi-click, or is it simply just a single click?
    ClickTimer_Click("RICHTEXTBOX1", e.Button, e.Location)
  End Sub

  Private Sub TextBox1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick, TextBox1.MouseDoubleClick
    'Multi-click, or is it simply just a single click?
    ClickTimer_Click("TEXTBOX1", e.Button, e.Location)
  End Sub

#End Region '   Clickable Controls

End Class
