Imports System.Security
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography

Module Module1
    ' This module accepts a symmetric encryption key a file for 
    ' encryption or decryption, and passes the call to a file
    ' encryption or decryption routine

    ' Declaration that allows us to zero out
    ' the memory that Crypto Services would use
    ' to store the key -- consequently, this DLL will need
    ' to be run under full trust
    Public Plaintext As String

    ' kernel32 exports ZeroMemory under its real name, RtlZeroMemory
    <DllImport("kernel32.dll", EntryPoint:="RtlZeroMemory")> _
    Public Sub ZeroMemory(ByVal addr As IntPtr, ByVal size As Integer)
    End Sub

    ' Make sure we use a custom key
    Public Function GenerateKey() As String
        Dim objDESprovider As DESCryptoServiceProvider

        ' Create a new DES key.
        objDESprovider = DES.Create

        ' Return a key: Latin-1 keeps each of its bytes, those above 127 too, as one character.
        Return System.Text.Encoding.GetEncoding(28591).GetString(objDESprovider.Key)
    End Function

    ' Encrypt the file specified
    Public Sub EncryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String, ByVal plaintext As String)
        Dim DESalg As DESCryptoServiceProvider
        Dim fsOutput As FileStream
        Dim cryptostream As CryptoStream
        Dim desencrypt As ICryptoTransform
        Dim encoding As UTF8Encoding
        Dim bytearrayinput() As Byte

        ' Create the output file
        fsOutput = New FileStream(sOutputFilename, FileMode.Create, FileAccess.Write)

        Try
            DESalg = New DESCryptoServiceProvider

            ' Setting the key and the initialization vector to 
            ' the same values ensures we can decrypt with only
            ' the password
            DESalg.Key = System.Text.Encoding.GetEncoding(28591).GetBytes(sKey)
            DESalg.IV = System.Text.Encoding.GetEncoding(28591).GetBytes(sKey)


            ' Create an encryptor to encrypt the data
            desencrypt = DESalg.CreateEncryptor()

            ' Setup the streams and the encryption
            cryptostream = New CryptoStream(fsOutput, desencrypt, CryptoStreamMode.Write)

            ' Use UTF8 encoding so that international characters can be specified
            encoding = New UTF8Encoding

            ' Convert the string into a byte array
            bytearrayinput = encoding.GetBytes(plaintext)

            ' Encrypt the text
            cryptostream.Write(bytearrayinput, 0, bytearrayinput.Length)

            ' Close the streams
            cryptostream.Close()
        Finally
            fsOutput.Close()
        End Try
    End Sub


    ' Decrypt the file specified
    Public Function DecryptFile(ByVal sInputFilename As String, ByVal sKey As String)
        Dim DESalg As DESCryptoServiceProvider
        Dim fsInput As FileStream
        Dim cryptostream As CryptoStream
        Dim desdecrypt As ICryptoTransform

        ' Create the DES service provider
        ' to do the actual encrypting/decrypting
        DESalg = New DESCryptoServiceProvider

        ' Setting the key and the initialization vector to 
        ' the same values ensures we can decrypt with only 
        ' the password
        DESalg.Key = System.Text.Encoding.GetEncoding(28591).GetBytes(sKey)
        DESalg.IV = System.Text.Encoding.GetEncoding(28591).GetBytes(sKey)

        ' Open the input file
        fsInput = New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)

        Try
            ' Create a decryptor to decrypt the data
            desdecrypt = DESalg.CreateDecryptor()

            ' Setup the input stream for the
            ' decryption
            cryptostream = New CryptoStream(fsInput, desdecrypt, CryptoStreamMode.Read)

            Plaintext = New StreamReader(cryptostream).ReadToEnd()
        Finally
            ' Ensure the input file is flushed and closed
            fsInput.Flush()
            fsInput.Close()
        End Try

        Return Plaintext
    End Function

    Sub Main()
        Dim sKey As String
        Dim myGcHandleALA As GCHandle

        sKey = GenerateKey()

        ' Get a handle to the key string
        myGcHandleALA = GCHandle.Alloc(sKey, GCHandleType.Pinned)

        ' Zero out the memory allocated to the key
        ' Note - this requires that the calling assembly run with
        ' full trust
        ZeroMemory(myGcHandleALA.AddrOfPinnedObject(), sKey.Length * 2)

        ' Free the garbage collection handle on the key
        myGcHandleALA.Free()

    End Sub

End Module
