' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is
' not to be had here. It holds only the members that SampleDriver uses.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    ''' <summary>
    ''' A list item that shows its text and carries an Integer value.
    ''' </summary>
    Public Class ListBoxItem
        Public ItemString As String
        Public ItemData As Integer

        Public Sub New(ByVal ItemString As String, ByVal ItemData As Integer)
            Me.ItemString = ItemString
            Me.ItemData = ItemData
        End Sub

        ' The combo box shows an item through ToString.
        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

    Public Module VB6Support
        ''' <summary>
        ''' Returns the value of the ListBoxItem at Index in the combo box.
        ''' </summary>
        Public Function GetItemData(ByVal Combo As System.Windows.Forms.ComboBox, ByVal Index As Integer) As Integer
            Return CType(Combo.Items(Index), ListBoxItem).ItemData
        End Function

        ''' <summary>
        ''' Returns a copy of the array.
        ''' </summary>
        Public Function CopyArray(ByVal Source As System.Array) As System.Array
            Return CType(Source.Clone(), System.Array)
        End Function
    End Module
End Namespace
