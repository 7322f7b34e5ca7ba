' Stand-in for the author's separate image library (not served): returns an object's picture from
' the images table (code, type, image) of the SelteVan catalogue.
Imports System.IO

Public Enum imageType
    Messier
    Caldwell
    NGC
End Enum

Public Class VALRILINImage

    ''' <summary>
    ''' The picture stored for catalogue number nbr of the given catalogue, whose name is the type
    ''' code in images (see object_image_types); Nothing when there is none.
    ''' </summary>
    Public Function getImage(nbr As String, type As imageType) As Image
        Using con As New SqlCeConnection("Data Source=|DataDirectory|\SelteVan.sdf"), cmd As SqlCeCommand = con.CreateCommand()
            cmd.CommandText = "SELECT [image] FROM [images] WHERE [code] = @code AND [type] = @type"
            cmd.Parameters.Add(New SqlCeParameter With {.ParameterName = "@code", .Value = nbr})
            cmd.Parameters.Add(New SqlCeParameter With {.ParameterName = "@type", .Value = type.ToString()})
            con.Open()
            Dim bytes As Byte() = TryCast(cmd.ExecuteScalar(), Byte())
            If bytes Is Nothing Then Return Nothing
            Return Image.FromStream(New MemoryStream(bytes))
        End Using
    End Function

End Class
