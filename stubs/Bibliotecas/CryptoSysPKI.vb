' Stand-in for the CryptoSys PKI library: only Pfx.MakeFile, which VelneNix calls to turn a SAT
' certificate (.cer, DER) and its PKCS#8 encrypted key (.key) into a PKCS#12 file. The work is
' done by BouncyCastle.
Imports System.IO
Imports Org.BouncyCastle.Pkcs
Imports Org.BouncyCastle.Security
Imports Org.BouncyCastle.X509

Namespace CryptoSysPKI

    Public Class Pfx

        <Flags>
        Public Enum Options
            [Default] = 0
            FormatPem = &H10000
        End Enum

        ''' <summary>
        ''' Reads the DER certificate and the encrypted private key, decrypts the key with password
        ''' and writes a PKCS#12 protected by the same password to outFile; with FormatPem the file
        ''' is its base64 between "-----BEGIN PKCS12-----" and "-----END PKCS12-----" lines.
        ''' Returns 0 on success; 1 when a file cannot be read or parsed, 2 when the key does not
        ''' decrypt, 3 when outFile cannot be written. Nothing is written on failure.
        ''' </summary>
        Public Shared Function MakeFile(ByVal outFile As String, ByVal certFile As String, ByVal keyFile As String, ByVal password As String, ByVal friendlyName As String, ByVal options As Options) As Integer
            Dim certificado As X509Certificate
            Dim claveCifrada As Byte()
            Try
                certificado = New X509CertificateParser().ReadCertificate(File.ReadAllBytes(certFile))
                claveCifrada = File.ReadAllBytes(keyFile)
            Catch ex As Exception
                Return 1
            End Try
            If certificado Is Nothing Then Return 1

            Dim clave As Org.BouncyCastle.Crypto.AsymmetricKeyParameter
            Try
                clave = PrivateKeyFactory.DecryptKey(If(password, "").ToCharArray(), claveCifrada)
            Catch ex As Exception
                Return 2
            End Try

            Dim almacen As Pkcs12Store = New Pkcs12StoreBuilder().Build()
            Dim nombre As String = If(String.IsNullOrEmpty(friendlyName), "1", friendlyName)
            almacen.SetKeyEntry(nombre, New AsymmetricKeyEntry(clave), {New X509CertificateEntry(certificado)})
            Dim contenido As Byte()
            Using memoria As New MemoryStream()
                almacen.Save(memoria, If(password, "").ToCharArray(), New SecureRandom())
                contenido = memoria.ToArray()
            End Using

            Try
                If (options And Options.FormatPem) = Options.FormatPem Then
                    File.WriteAllText(outFile, "-----BEGIN PKCS12-----" & vbCrLf &
                                      Convert.ToBase64String(contenido, Base64FormattingOptions.InsertLineBreaks) & vbCrLf &
                                      "-----END PKCS12-----" & vbCrLf)
                Else
                    File.WriteAllBytes(outFile, contenido)
                End If
            Catch ex As Exception
                Return 3
            End Try
            Return 0
        End Function
    End Class
End Namespace
