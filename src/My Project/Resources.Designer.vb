Namespace My.Resources

    ' The project's resources. The logo's art is missing, so Logo is a blank placeholder bitmap.
    Friend Class Resources
        Friend Shared ReadOnly Property Logo As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(145, 59)
            End Get
        End Property
    End Class

End Namespace
