Namespace My.Resources
    Friend Class Resources
        Friend Shared ReadOnly Property insert() As Bitmap
            Get
                Return New Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("insert.png"))
            End Get
        End Property
    End Class
End Namespace
