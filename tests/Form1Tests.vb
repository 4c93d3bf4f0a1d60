Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub MainListsTheItemsAndReturnsOnceClosed()
        ' Form1.Main runs on its own thread, and the test expects it to return once the form
        ' closes.
        Dim main As New Thread(AddressOf Form1.Main)
        main.Start()
        Dim deadline = Date.Now.AddSeconds(30)
        ' Polls for up to 30 seconds until the form appears in OpenForms, because the thread
        ' starts asynchronously.
        Do While Application.OpenForms.Count = 0 AndAlso Date.Now < deadline
            Thread.Sleep(50)
        Loop
        Dim form = Application.OpenForms(0)
        Dim list As ListBox = form.Controls("ListBox1")
        Assert.Equal({"List item 1", "List item 2", "List item 3"}, list.Items.Cast(Of String)())
        ' Close is marshalled with Invoke so it runs on the thread that owns the form.
        form.Invoke(New MethodInvoker(AddressOf form.Close))
        Assert.True(main.Join(30000))
    End Sub

    <Fact>
    Public Sub ClickedItemsStaySelectedUntilClickedAgain()
        Using form As New Form1
            Dim list As ListBox = form.Controls("ListBox1")
            form.Show()
            ' OnMouseDown is protected, so reflection is used to raise a simulated mouse press.
            Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' A left click at x=5, two pixels below the top of item i's rectangle, lands inside
            ' that item.
            Dim click = Sub(i As Integer) onMouseDown.Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, 5, list.GetItemRectangle(i).Y + 2, 0)})
            click(0)
            click(2)
            Assert.Equal({0, 2}, list.SelectedIndices.Cast(Of Integer)())
            click(0)
            Assert.Equal({2}, list.SelectedIndices.Cast(Of Integer)())
        End Using
    End Sub

End Class
