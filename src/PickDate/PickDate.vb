' Pairs a caption label with a date text box, exposing write-only caption and font settings and a
' date string passed straight through to the box.
Option Explicit On 

Imports System.Drawing

Public Class PickDate
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only True acts, copying the label font as Bold only; False leaves the font unchanged.
    ''' </summary>
    Public WriteOnly Property LabelFontBold() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                Dim NewFont As New Font(Me.lblDatePicker.Font, FontStyle.Bold)
                Me.lblDatePicker.Font = NewFont
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only False acts, resetting the box font to Regular; True keeps the current font.
    ''' </summary>
    Public WriteOnly Property DatePickerFontBold() As Boolean
        Set(ByVal Value As Boolean)
            If Not Value Then
                Dim NewFont As New Font(Me.txtDate.Font, FontStyle.Regular)
                Me.txtDate.Font = NewFont
            End If
        End Set
    End Property
    Public WriteOnly Property LabelText() As String
        Set(ByVal Value As String)
            Me.lblDatePicker.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Raw text with no date parsing or checking here.
    ''' </summary>
    Public Property DatePicked() As String
        Get
            Return Me.txtDate.Text
        End Get
        Set(ByVal Value As String)
            Me.txtDate.Text = Value
        End Set
    End Property

End Class
