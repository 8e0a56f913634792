' Tests RestCredentialCache.Instance, a store shared by the whole process. It holds RestCredential
' entries under a base URL, then under a user. Lookups go by user name, user ID or email, with
' URLs, names and emails compared without regard to case. An unknown URL or user gives Nothing
' rather than an error.
Imports TELLERA.AppFacadeTranslator.PlatformServices

Public Class RestCredentialCacheTests

    ' The cache is one per process, so every test keeps to a URL of its own.

    <Fact>
    Public Sub AddOrUpdateCredential_IsFoundByUrlAndUserNameInAnyCase()
        Dim cred As New RestCredential With {.UserName = "Anna", .UserId = 11, .Email = "anna@example.org"}

        RestCredentialCache.Instance.AddOrUpdateCredential("http://cache-case/api/v1/", cred)

        Assert.Same(cred, RestCredentialCache.Instance.GetCredential("HTTP://CACHE-CASE/api/v1/", "ANNA"))
        ' With only a URL given, the lookup still finds a credential; here the URL holds just this
        ' one.
        Assert.Same(cred, RestCredentialCache.Instance.GetCredential("http://cache-case/api/v1/"))
    End Sub

    <Fact>
    Public Sub AddOrUpdateCredential_ReplacesTheEntryOfTheSameUser()
        Dim url = "http://cache-replace/api/v1/"
        RestCredentialCache.Instance.AddOrUpdateCredential(url, New RestCredential With {.UserName = "bob", .AuthToken = "old"})

        ' The same user name in different case replaces the first entry instead of adding a
        ' second, so the lookup gives the new token.
        RestCredentialCache.Instance.AddOrUpdateCredential(url, New RestCredential With {.UserName = "Bob", .AuthToken = "new"})

        Assert.Equal("new", RestCredentialCache.Instance.GetCredential(url, "bob").AuthToken)
    End Sub

    <Fact>
    Public Sub GetCredential_FindsAUserByIdAndByEmailIgnoringCase()
        Dim url = "http://cache-lookup/api/v1/"
        Dim first As New RestCredential With {.UserName = "first", .UserId = 1, .Email = "first@example.org"}
        Dim second As New RestCredential With {.UserName = "second", .UserId = 2, .Email = "Second@Example.org"}
        RestCredentialCache.Instance.AddOrUpdateCredential(url, first)
        RestCredentialCache.Instance.AddOrUpdateCredential(url, second)

        ' GetCredential is overloaded: an Integer argument is matched against UserId, a String
        ' against UserName. GetCredentialByEmail matches Email without regard to case.
        Assert.Same(second, RestCredentialCache.Instance.GetCredential(url, 2))
        Assert.Same(second, RestCredentialCache.Instance.GetCredentialByEmail(url, "second@example.ORG"))
        Assert.Same(first, RestCredentialCache.Instance.GetCredential(url, "first"))
        ' An ID or name stored under no user gives Nothing, not an exception.
        Assert.Null(RestCredentialCache.Instance.GetCredential(url, 3))
        Assert.Null(RestCredentialCache.Instance.GetCredential(url, "third"))
    End Sub

    <Fact>
    Public Sub GetCredential_AnUnknownUrlGivesNothing()
        RestCredentialCache.Instance.AddOrUpdateCredential("http://cache-known/api/v1/", New RestCredential With {.UserName = "u", .UserId = 5, .Email = "u@example.org"})

        ' Each lookup form gives Nothing for a URL never added, even though a user with that name,
        ' ID and email exists under another URL.
        Assert.Null(RestCredentialCache.Instance.GetCredential("http://cache-unknown/api/v1/"))
        Assert.Null(RestCredentialCache.Instance.GetCredential("http://cache-unknown/api/v1/", "u"))
        Assert.Null(RestCredentialCache.Instance.GetCredential("http://cache-unknown/api/v1/", 5))
        Assert.Null(RestCredentialCache.Instance.GetCredentialByEmail("http://cache-unknown/api/v1/", "u@example.org"))
    End Sub

    <Fact>
    Public Sub AddOrUpdateCredential_ACredentialWithoutUserNameIsRefused()
        ' UserName is what entries are keyed on within a URL, so a credential without one is
        ' refused even when it has a UserId.
        Assert.Throws(Of ArgumentNullException)(Sub() RestCredentialCache.Instance.AddOrUpdateCredential("http://cache-null/api/v1/", New RestCredential With {.UserId = 1}))
    End Sub

End Class
