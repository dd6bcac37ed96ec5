' Stands in for the DidiSoft.Pgp OpenPGP library; the OpenPGP work is handed on to BouncyCastle.
' Cipher, hash and compression values are the RFC 4880 algorithm ids (cipher 0, plaintext, is left
' out as it cannot encrypt); KeyAlgorithm (RFC 4880/6637 order) and EcCurve (the RFC 6637 curves)
' count from 0 because the forms cast combo box indexes to them.
Namespace DidiSoft.Pgp

    Public Enum CypherAlgorithm
        IDEA = 1
        TRIPLE_DES = 2
        CAST5 = 3
        BLOWFISH = 4
        AES_128 = 7
        AES_192 = 8
        AES_256 = 9
        TWOFISH = 10
    End Enum

    Public Enum HashAlgorithm
        MD5 = 1
        SHA1 = 2
        RIPEMD160 = 3
        SHA256 = 8
        SHA384 = 9
        SHA512 = 10
        SHA224 = 11
    End Enum

    Public Enum CompressionAlgorithm
        UNCOMPRESSED = 0
        ZIP = 1
        ZLIB = 2
        BZIP2 = 3
    End Enum

    Public Enum KeyAlgorithm
        RSA
        ELGAMAL
        DSA
        ECDH
        ECDSA
    End Enum

    Public Enum EcCurve
        P256
        P384
        P521
    End Enum

End Namespace
