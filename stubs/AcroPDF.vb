' Stand-in for AxAcroPDFLib (the Adobe Reader ActiveX control, a host program that is not
' installed here): a control that takes the PDF path through src / LoadFile, shows the file's
' name, and opens it with the system's PDF viewer when its button is clicked.
Imports System.ComponentModel
Imports System.IO

Namespace AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _label As Label
        Private ReadOnly _open As Button
        Private _src As String = ""

        Public Sub New()
            _label = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            _open = New Button With {.Dock = DockStyle.Bottom, .Text = "Open document", .Enabled = False}
            AddHandler _open.Click, Sub(s, e)
                                        Try
                                            Process.Start(_src)
                                        Catch ex As Exception
                                            MessageBox.Show(ex.Message)
                                        End Try
                                    End Sub
            Controls.Add(_label)
            Controls.Add(_open)
            Size = New Size(240, 180)
        End Sub

        Public Property OcxState As AxHost.State

        ''' <summary>The path of the document shown.</summary>
        Public Property src As String
            Get
                Return _src
            End Get
            Set(value As String)
                LoadFile(value)
            End Set
        End Property

        ''' <summary>Shows the document; False when the file does not exist.</summary>
        Public Function LoadFile(fileName As String) As Boolean
            _src = If(fileName, "")
            Dim exists As Boolean = _src <> "" AndAlso File.Exists(_src)
            _label.Text = If(_src = "", "", Path.GetFileName(_src) & If(exists, "", " (not found)"))
            _open.Enabled = exists
            Return exists
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
