' Types a date into the order-date picker key by key through the protected OnKeyPress, then ends
' the edit unconceled and expects the node to show MM/dd/yyyy.
Imports System.Reflection
Imports Xunit

Partial Public Class Form1Tests

    <Fact>
    Public Sub OrderDateNode_TakesATypedDate()
        Dim dateNode = FieldNode("OrderDate")
        dateNode.BeginEdit()
        Dim picker = form.UltraTree1.Controls.OfType(Of DateTimePicker)().Single()
        For Each c As Char In "06/01/1997"
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(picker, New Object() {New KeyPressEventArgs(c)})
        Next
        dateNode.EndEdit(False)
        Assert.Equal(New DateTime(1997, 6, 1).ToString("MM/dd/yyyy"), dateNode.Text)
    End Sub

End Class
