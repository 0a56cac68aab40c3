Imports System.Security.Cryptography
''' <summary>
''' The type names set in the constructor tell the base class which key, digest, formatter and
''' deformatter classes to use: RSA in PKCS #1 form with SHA-256 digests.
''' </summary>
Public NotInheritable Class RSAPKCS1SHA256SignatureDescription
    Inherits System.Security.Cryptography.SignatureDescription

    Public Sub New()
        MyBase.New()
        KeyAlgorithm = GetType(RSACryptoServiceProvider).FullName
        DigestAlgorithm = GetType(SHA256Managed).FullName
        FormatterAlgorithm = GetType(RSAPKCS1SignatureFormatter).FullName
        DeformatterAlgorithm = GetType(RSAPKCS1SignatureDeformatter).FullName
    End Sub

    Public Overloads Overrides Function CreateDeformatter(ByVal key As AsymmetricAlgorithm) As AsymmetricSignatureDeformatter
        If key Is Nothing Then
            Throw New ArgumentNullException("key")
        End If
        Dim asymmetricSignatureDeformatter As RSAPKCS1SignatureDeformatter = New RSAPKCS1SignatureDeformatter(key)
        ' The deformatter checks signatures against a digest of the hash named here, so it must be
        ' SHA-256 to match the formatter.
        asymmetricSignatureDeformatter.SetHashAlgorithm("SHA256")
        Return asymmetricSignatureDeformatter
    End Function

    Public Overloads Overrides Function CreateFormatter(ByVal key As AsymmetricAlgorithm) As AsymmetricSignatureFormatter
        If key Is Nothing Then
            Throw New ArgumentNullException("key")
        End If
        Dim asymmetricSignatureFormatter As RSAPKCS1SignatureFormatter = New RSAPKCS1SignatureFormatter(key)
        ' Signing uses the same pairing. The formatter encodes this hash name into the PKCS #1
        ' signature it produces.
        asymmetricSignatureFormatter.SetHashAlgorithm("SHA256")
        Return asymmetricSignatureFormatter
    End Function
End Class
