' Connects the Correlation form's Load event and Chart1 clicks to handlers whose bodies run no
' code.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Correlation

    ''' <summary>
    ''' Runs on the form's own Load event, despite the Graph prefix in its name.
    ''' </summary>
    Private Sub Graph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click

    End Sub
   
End Class
