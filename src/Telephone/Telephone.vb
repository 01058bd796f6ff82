' Pairs a designer-created caption label with a phone text box, and exposes properties to set the
' caption's text and style and to read or write the number.
Option Strict On
Option Explicit On 
Imports System.Drawing
Public Class Telephone

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public WriteOnly Property FontBold() As Boolean
        Set(ByVal Value As Boolean)
            ' Only False has an effect: the label's font is replaced with a regular-style copy of
            ' itself.
            If Value = False Then
                Dim nfont As New Font(Me.lblPhone.Font, FontStyle.Regular)
                Me.lblPhone.Font = nfont
            End If
        End Set
    End Property

    Public WriteOnly Property LabelText() As String
        Set(ByVal Value As String)
            Me.lblPhone.Text = Value
        End Set
    End Property

    Public Property PhoneNumber() As String
        Get
            Return Me.txtPhone.Text
        End Get
        Set(ByVal Value As String)

            Me.txtPhone.Text = Value
        End Set
    End Property

End Class
