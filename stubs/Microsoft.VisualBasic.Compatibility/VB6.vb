' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' to be had here: only the members that the programs call.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>A string that is always as many characters long as it was made with.</summary>
    Public Class FixedLengthString
        Private ReadOnly length As Integer
        Private text As String

        Public Sub New(ByVal MaxChars As Integer)
            length = MaxChars
            Value = ""
        End Sub

        ''' <summary>Padded with spaces or cut to the fixed length.</summary>
        Public Property Value() As String
            Get
                Return text
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                text = If(v.Length >= length, v.Substring(0, length), v.PadRight(length))
            End Set
        End Property
    End Class

    Public Module Support
        ' Item data is set by SetItemData, which nothing here calls, so no item of a list has any.
        ''' <summary>The item data of the item at ListIndex: 0 where none was set.</summary>
        Public Function GetItemData(ByVal Ctl As System.Windows.Forms.ComboBox, ByVal ListIndex As Integer) As Integer
            If ListIndex < 0 OrElse ListIndex >= Ctl.Items.Count Then
                Throw New System.ArgumentOutOfRangeException("ListIndex")
            End If
            Return 0
        End Function
    End Module

End Namespace
