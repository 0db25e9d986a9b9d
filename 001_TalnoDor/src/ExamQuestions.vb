Imports System.Windows.Forms

''' <summary>
''' Declares no fields, methods or event handlers of its own.
''' </summary>
Public Class ExamQuestions


End Class
