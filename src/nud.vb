Partial Public Class nud : Inherits NumericUpDown
#Region "Declarations"
    Private Declare Function HideCaret Lib "user32" (ByVal hWnd As IntPtr) As Boolean
    Private mlength As Integer 'maxlength
    Private bNoZero As Boolean
    Private tNoZero As Boolean
    Public Shadows Event tbtyping As tbtypingEventHandler 'raised when user types in textbox
    Public Delegate Sub tbtypingEventHandler()
    Public Shadows Event buttonclick As buttonclickEventHandler
    Public Delegate Sub buttonclickEventHandler() 'raised when user clicks on up/down buttons
    Private bclick As Boolean
    Private oldval As Decimal 'value before num keys
    Private overme As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        CType(Me.Controls(1), TextBox).MaxLength = Me.mlength
    End Sub
#Region "Update Display On Mouse Leave"
    'Note: When the control gains focus, the set the SelectionLength to 0 so the text does not appear selected when the control loses focus.  


    ' nud.SelectionLength is set to zero
    ' when control loses focus OR mouse leaves

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        CType(Controls(1), TextBox).SelectionLength = 0
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)

        CType(Me.Controls(1), TextBox).SelectionLength = 0
        Me.UpdateEditText()
        MyBase.OnLostFocus(e)
    End Sub
#End Region
#Region "Mouse Wheel Behavior"

    Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Overrides default value change on Mouse Wheel
        ' When wheel is used, NOT over control

        ' If wheel is used over the actual control
        ' do the base control function

        If e.X > 0 And e.X < Me.Width And e.Y > 0 And e.Y < Me.Height Then
            MyBase.OnMouseWheel(e)
        End If

    End Sub
#End Region


    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        CType(Controls(1), TextBox).HideSelection = True
        MyBase.OnPaint(e)

    End Sub


    Protected Overrides Sub OnValueChanged(ByVal e As System.EventArgs)

        ' note:  value changed can only be raised by the internal up or down button not text changing}
        ' This event is overridden to allow for internal value to be adjusted before 
        ' the new value is resolved {but affter it is set internally}

        ' for example, if 99 is entered into a nud set to min 1, max 31, the value will not be reslved
        ' until the text has finnished changing {the control lose focus and 99 roles over to 1 & starts over
        ' but if 18, for example is within 1 to 31 the value changes imediatly
        ' when the user is typing, but resolution of the entered value takes place when the text has finnished changing

        ' this allows the control to act like intented during user input, but also gives the propper behavior to the
        ' up or down buttons. {no oposing behavoirs}

        ' For example, the value of the control having a maximum value of 123 and the value is set to 123.
        ' when the up button is clicked the control is set to 1.  
        ' when the down button is clicked the control is set to 122  
        ' when the user is typing, both of these resolutions would be combined, making it very difficult to acheive
        ' the desired resolution.  But with the control active when the user is typing, but the text is still not resolved
        ' removes the headache and makes the control behavior mor intutive.
        ' in realitty, the value of the un resolved text of the control is not predicted until the control has finnished typing


        If bclick Then
            ' the the value changes BY the up or down arrow of the nud, notyfy form of value resloution
            ' only run when click DIRECTLY INTO NUD CONTROL}
            RaiseEvent buttonclick()
            bclick = False
        End If

        MyBase.OnValueChanged(e)

    End Sub


    Public Overrides Sub DownButton()
        ' This Overrides the behavior of the Up/Down Button clicks
        ' && sets the no-zero option.  If the textbox text
        ' changes [typing is taking place] the value of the
        ' nozero option is saved in tNoZero.  the value of tNoZero
        ' is resolved into the nozero option when
        ' the Up/Down buttons are clicked.

        If Not Me.ReadOnly Then
            bclick = True
            bNoZero = Me.nozero
            MyBase.DownButton()
        End If

    End Sub

    Public Overrides Sub UpButton()
        If Not Me.ReadOnly Then
            bNoZero = Me.nozero
            bclick = True
            MyBase.UpButton()
        End If
    End Sub

#Region "UpdateEditText Override"

    Protected Overrides Sub UpdateEditText()
        'updates the values into text used to address zeros, time of day, and percentages

        If Value < 10 And Not bNoZero Then
            Controls(1).Text = "0" & CType(Me.Value, String)
        Else
            Controls(1).Text = CType(Me.Value, String)
        End If
    End Sub

#End Region

    Protected Overrides Sub OnTextBoxTextChanged(ByVal source As Object, ByVal e As System.EventArgs)
        Dim tb As TextBox = TryCast(source, TextBox)
        Dim CurrentNumber As Integer = 0
        If Integer.TryParse(tb.Text, CurrentNumber) Then

            If CurrentNumber > Me.Maximum Or CurrentNumber < Me.Minimum Then
                CurrentNumber = oldval
            End If
            If CurrentNumber < 10 And Not bNoZero Then
                tb.Text = "0" & CurrentNumber.ToString
            End If
            Value = CurrentNumber
            UpdateEditText()
        Else 'no success in parsing the value into a number
            MyBase.OnTextBoxTextChanged(source, e)
        End If
    End Sub



    Public Property maxlength() As Integer
        Get
            Return Me.mlength
        End Get
        Set(ByVal value As Integer)
            Me.mlength = value
            CType(Me.Controls(1), TextBox).MaxLength = value
        End Set
    End Property

#Region "Hide Caret behind text in Textbox_OnGotFocus"

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        CType(Me.Controls(1), TextBox).SelectAll()
        HideCaret(CType(Me.Controls(1), TextBox).Handle) 'hides caret}
        MyBase.OnGotFocus(e)
    End Sub

#End Region

    Public Property nozero() As Boolean
        ' run in on change, bnozero is edited to update this value.  
        ' nozero is then read into bnozero in the
        ' overiding updatedisplay.  It is pseudo a reck of changes and reads, but it works like a charm

        ' determines the behavoir of the nud, with zeros or no-zeros
        Get
            Return bNoZero
        End Get
        Set(ByVal value As Boolean)
            bNoZero = value
        End Set
    End Property

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)

        If IsNumeric(e.KeyCode) Then
            bNoZero = tNoZero
        End If

        MyBase.OnKeyUp(e)
    End Sub

#Region "OnMouseDown"
    ' override the default mousedown, so when the up button
    ' is clicked, the caret does not
    ' go into the selection chaos. It just selects the text}

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.X < Controls(1).Right Then
            ' when mouse click is inside textbox, select all texts
            ' hides caret}
            CType(Controls(1), TextBox).SelectAll()
        End If

        MyBase.OnMouseDown(e)
    End Sub
#End Region


#Region "Update Display OnLeave"
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        CType(Controls(1), TextBox).SelectionLength = 0
        Me.UpdateEditText()
        MyBase.OnLeave(e)
    End Sub
#End Region

#Region "Typing Events"
    ' Note:  an anonomous function delagate is trigered when a textchanged event occurs
    ' the nud control then raises the 'tbtyping Event'
    ' tbtyping can be trapped in any form where the nud control is present.
    ' this is done without modifying this souce code

    Protected Overrides Sub OnTextBoxKeyDown(ByVal source As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The textbox handle's only key events, but enterkey does not raise the
        ' textchaged event.  Therefore it must be trapped, because enter key
        ' resolves text into number

        If IsNumeric(e.KeyCode) Then
            oldval = Me.Value
            tNoZero = nozero
            bNoZero = True
        End If

        ' Simply raise and pass the event into the form where it is trapped with 'HANDLES'
        RaiseEvent tbtyping() ' raise an event when text changes
        MyBase.OnTextBoxKeyDown(source, e)
    End Sub


    Protected Overrides Sub OnTextBoxLostFocus(ByVal source As Object, ByVal e As System.EventArgs)
        Me.UpdateEditText()
        MyBase.OnTextBoxLostFocus(source, e)
    End Sub
#End Region

End Class
