' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the device's soft keyboard (SIP). There is no
' soft keyboard here: this keeps its state so that the forms' own code runs, and it covers nothing.
Namespace Global.Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Implements IDisposable

        Private myEnabled As Boolean

        Public Event EnabledChanged As EventHandler

        ''' <summary>Whether the keyboard is shown; a change raises EnabledChanged.</summary>
        Public Property Enabled() As Boolean
            Get
                Return myEnabled
            End Get
            Set(ByVal value As Boolean)
                If value <> myEnabled Then
                    myEnabled = value
                    RaiseEvent EnabledChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>The area the keyboard takes at the foot of the screen: none here.</summary>
        Public ReadOnly Property Bounds() As System.Drawing.Rectangle
            Get
                Return System.Drawing.Rectangle.Empty
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
