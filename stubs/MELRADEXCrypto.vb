' Stand-in for the maker's crypto library MELRADEXCrypto, which no registry serves.
' It holds only the members that NorriVik4 calls; the work is done by .NET's cryptography and System.Security.Cryptography.Xml.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Xml

Namespace MELRADEXCrypto

    ''' <summary>Enveloped XML signatures made and checked with RSA keys given as XML.</summary>
    Public Class Signing

        ''' <summary>The document with an enveloped signature made with the private key.</summary>
        Public Function SignXmlDocument(Xml As String, PrivateKeyXml As String) As String
            Dim Doc As New XmlDocument With {.PreserveWhitespace = True}
            Doc.LoadXml(Xml)
            Using Key As RSA = RSA.Create()
                Key.FromXmlString(PrivateKeyXml)
                Dim Signed As New SignedXml(Doc) With {.SigningKey = Key}
                Dim Ref As New Reference("")
                Ref.AddTransform(New XmlDsigEnvelopedSignatureTransform())
                Signed.AddReference(Ref)
                Signed.ComputeSignature()
                Doc.DocumentElement.AppendChild(Doc.ImportNode(Signed.GetXml(), True))
            End Using
            Return Doc.OuterXml
        End Function

        ''' <summary>True only when the document holds one signature and it verifies with the public key.</summary>
        Public Function VerifyXMLSignature(Xml As String, PublicKeyXml As String) As Boolean
            Try
                Dim Doc As New XmlDocument With {.PreserveWhitespace = True}
                Doc.LoadXml(Xml)
                Dim Signatures As XmlNodeList = Doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)
                If Signatures.Count <> 1 Then Return False
                Using Key As RSA = RSA.Create()
                    Key.FromXmlString(PublicKeyXml)
                    Dim Signed As New SignedXml(Doc)
                    Signed.LoadXml(CType(Signatures(0), XmlElement))
                    Return Signed.CheckSignature(Key)
                End Using
            Catch
                ' A key or document it cannot read verifies nothing.
                Return False
            End Try
        End Function
    End Class

    ''' <summary>Bytes to encrypt or decrypt, also seen as UTF-8 text.</summary>
    Public Class Data
        Public Property Bytes As Byte()

        Public Sub New()
            Bytes = Array.Empty(Of Byte)()
        End Sub

        Public Sub New(Bytes As Byte())
            Me.Bytes = Bytes
        End Sub

        Public Sub New(Text As String)
            Bytes = Encoding.UTF8.GetBytes(Text)
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return Encoding.UTF8.GetString(Bytes)
            End Get
        End Property

        ''' <summary>Wipes the bytes.</summary>
        Public Sub Clear()
            Array.Clear(Bytes)
        End Sub
    End Class

    ''' <summary>RSA encryption with a public key given as XML.</summary>
    Public Class Asymmetric
        Implements IDisposable

        Private ReadOnly m_Rsa As RSA = RSA.Create()

        Public Sub SetKeyFromXML(PublicKeyXml As String)
            m_Rsa.FromXmlString(PublicKeyXml)
        End Sub

        Public Function Encrypt(Plain As Data) As Data
            Return New Data(m_Rsa.Encrypt(Plain.Bytes, RSAEncryptionPadding.OaepSHA1))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Rsa.Dispose()
        End Sub
    End Class

    ''' <summary>Symmetric encryption with a fresh key and initialization vector.</summary>
    Public Class Symmetric
        Implements IDisposable

        ''' <summary>The algorithms; the values agree with the licence service's Provider.</summary>
        Public Enum Provider
            Aes = 1
        End Enum

        Private Const PassPhraseIterations As Integer = 10000
        Private ReadOnly m_Algorithm As SymmetricAlgorithm

        ''' <summary>A fresh key; the initialization vector is fresh too, or all zero bytes when the default one is asked for.</summary>
        Public Sub New(Algorithm As Provider, UseDefaultInitializationVector As Boolean)
            m_Algorithm = Create(Algorithm)
            If UseDefaultInitializationVector Then m_Algorithm.IV = New Byte(m_Algorithm.BlockSize \ 8 - 1) {}
        End Sub

        Private Shared Function Create(Algorithm As Provider) As SymmetricAlgorithm
            Select Case Algorithm
                Case Provider.Aes
                    Return Aes.Create()
                Case Else
                    Throw New ArgumentOutOfRangeException(NameOf(Algorithm))
            End Select
        End Function

        Public ReadOnly Property Key As Data
            Get
                Return New Data(m_Algorithm.Key)
            End Get
        End Property

        Public ReadOnly Property IntializationVector As Data
            Get
                Return New Data(m_Algorithm.IV)
            End Get
        End Property

        Public Function Encrypt(Plain As Data) As Data
            Using Encryptor = m_Algorithm.CreateEncryptor()
                Return New Data(Encryptor.TransformFinalBlock(Plain.Bytes, 0, Plain.Bytes.Length))
            End Using
        End Function

        Public Function Decrypt(Cipher As Data) As Data
            Using Decryptor = m_Algorithm.CreateDecryptor()
                Return New Data(Decryptor.TransformFinalBlock(Cipher.Bytes, 0, Cipher.Bytes.Length))
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Algorithm.Dispose()
        End Sub

        ''' <summary>
        ''' Printable cipher text of the text under a pass phrase, with the algorithm of that Provider
        ''' value: Base64 of a random salt, the initialization vector and the cipher.
        ''' </summary>
        Public Shared Function MELRADEX_Encrypt(Text As String, Algorithm As Integer, PassPhrase As String) As String
            Dim Salt As Byte() = RandomNumberGenerator.GetBytes(16)
            Using Sym As New Symmetric(CType(Algorithm, Provider), False)
                Sym.m_Algorithm.Key = PassPhraseKey(PassPhrase, Salt, Sym.m_Algorithm.KeySize)
                Return Convert.ToBase64String(Salt.Concat(Sym.m_Algorithm.IV).Concat(Sym.Encrypt(New Data(Text)).Bytes).ToArray)
            End Using
        End Function

        Public Shared Function MELRADEX_Decrypt(Text As String, Algorithm As Integer, PassPhrase As String) As String
            Dim Bytes As Byte() = Convert.FromBase64String(Text)
            Using Sym As New Symmetric(CType(Algorithm, Provider), False)
                Dim IVLength As Integer = Sym.m_Algorithm.BlockSize \ 8
                Sym.m_Algorithm.Key = PassPhraseKey(PassPhrase, Bytes.Take(16).ToArray, Sym.m_Algorithm.KeySize)
                Sym.m_Algorithm.IV = Bytes.Skip(16).Take(IVLength).ToArray
                Return Sym.Decrypt(New Data(Bytes.Skip(16 + IVLength).ToArray)).Text
            End Using
        End Function

        Private Shared Function PassPhraseKey(PassPhrase As String, Salt As Byte(), KeyBits As Integer) As Byte()
            Return Rfc2898DeriveBytes.Pbkdf2(PassPhrase, Salt, PassPhraseIterations, HashAlgorithmName.SHA256, KeyBits \ 8)
        End Function
    End Class
End Namespace
