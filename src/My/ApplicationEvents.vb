Namespace My
    Partial Friend Class MyApplication
        ' Once the last form is closed, the program ends at once. Left to itself, Mono aborts the
        ' receiver's read at exit, and its IOException would report a lost connection.
        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            End
        End Sub
    End Class
End Namespace
