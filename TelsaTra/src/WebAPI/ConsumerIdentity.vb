' Pairs an exception that carries an HTTP status with a Nancy user identity whose user name is the
' consumer key. ValidateAuthHeader turns a non-empty header into an identity with no claims.
' GetIUserIdentity builds one from a given key and claims list. Both fill the private fields
' through object initializers, which works only because they are inside the class.
Imports Nancy
Imports Nancy.Security
Imports Nancy.Validation

Namespace WebAPI
Public Class InovarMaisApiException
    Inherits Exception

    ''' <summary>
    ''' The parameterless constructor leaves this at the enum default, and MyResponses.ReturnError
    ''' sends that value as the status code.
    ''' </summary>
    Public Property HttpStatus As HttpStatusCode

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(status As HttpStatusCode, message As String)
        MyBase.New(message)
        HttpStatus = status
    End Sub

    Public Sub New(status As HttpStatusCode, message As String, inner As Exception)
        MyBase.New(message, inner)
        HttpStatus = status
    End Sub

End Class

Public Class ConsumerIdentity
    Implements IUserIdentity


#Region "Private variables"
    Private _ConsumerKey As String
    ''' <summary>
    ''' Stays Nothing for identities built by ValidateAuthHeader, so code reading Claims must handle
    ''' Nothing.
    ''' </summary>
    Private _Claims As IEnumerable(Of String)
#End Region

#Region "Public properties"
    Public ReadOnly Property UserName As String Implements IUserIdentity.UserName
        Get
            Return _ConsumerKey
        End Get
    End Property

    Public ReadOnly Property Claims As IEnumerable(Of String) Implements IUserIdentity.Claims
        Get
            Return _Claims
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Validates the authentication header.
    ''' </summary>
    ''' <param name="authHeader">Authentication header.</param>
    ''' <returns>User identity if the header is present, null otherwise.</returns>
    Friend Shared Function ValidateAuthHeader(ByVal authHeader As String) As IUserIdentity

        ' A header that is Nothing or empty yields Nothing, meaning no authenticated user.
        If String.IsNullOrEmpty(authHeader) Then
            Return Nothing
        End If

        ' The whole header text becomes the key; nothing here strips a scheme or checks it against
        ' a store.
        Dim consumerApiKey = authHeader

        Return New ConsumerIdentity With {._ConsumerKey = consumerApiKey}


    End Function

    ''' <summary>
    ''' Injects a list of claims into the consumer idenitity.
    ''' </summary>
    ''' <param name="consumerApiKey">User identifier</param>
    ''' <returns>Populated user identity</returns>
    Friend Shared Function GetIUserIdentity(ByVal consumerApiKey As String, ByVal _lClaims As IEnumerable(Of String)) As IUserIdentity

        ' The claims sequence is stored as the same reference the caller passed, so later changes
        ' to it show through Claims.
        Return New ConsumerIdentity With {._ConsumerKey = consumerApiKey, ._Claims = _lClaims}

    End Function

End Class
End Namespace
