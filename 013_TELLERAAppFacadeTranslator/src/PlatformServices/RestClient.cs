/*
 * Calls a JSON REST API and keeps the per-user tokens it needs. Public methods build a URL from
 * the normalized base URL, get a credential through GetCredential and send it through Request,
 * which replays a call once after forced re-authentication when the status is not Accepted, OK or
 * NoContent. Tokens form a chain: client authentication yields a client token, that token
 * authenticates a user by email, and the user can then authenticate a delegate. Each JWT is
 * decoded for its claims, and user and delegate credentials are stored in RestCredentialCache
 * under the base URL. HTTP and parsing failures are returned in ErrorResponse rather than thrown.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Claims;
using System.Text;
using TELLERA.AppFacadeTranslator.PlatformServices.Contracts;
using TELLERA.AppFacadeTranslator.PlatformServices.Models;
using Newtonsoft.Json;
using System.IdentityModel.Tokens.Jwt;


namespace TELLERA.AppFacadeTranslator.PlatformServices
{
    /// <summary>
    /// Body of the token refresh reply; RefreshToken decodes its token into a stored credential.
    /// </summary>
    public class TokenResponse
    {
        public string token { get; set; }
    }
	public class RestClient : ILogRestClient
	{
        /// <summary>
        /// RequestInternal sends each non-GET member as the HTTP method through
        /// ToString().ToUpper(), so member names must match HTTP method names.
        /// </summary>
        public enum HttpVerb
        {
            POST,
            GET,
            PUT,
            PATCH,
            DELETE
        }

        /// <summary>
        /// Leaves the base URL empty, because the other constructor adds the slash and api/v1/ only
        /// to non-empty URLs; this instance has no endpoint until BaseUrl is set.
        /// </summary>
        public RestClient()
            : this("", "")
        {
        }

        private string _baseUrl = "";
        private string _secretKey = "";
        /// <summary>
        /// Sent as the consumer header on every request, and used as the client credential name and
        /// its GivenName.
        /// </summary>
        private string _xTelleraConsumer = "Custom";
        private int _requestTimeout = 120000;
        /// <summary>
        /// Per instance: it serializes AuthenticateTokenOnlyInternal among the threads of one
        /// client, and separate RestClient instances do not share it.
        /// </summary>
        private readonly object _credentialLock = new object();
        /// <summary>
        /// Passed to every TelleraWebClient this instance creates, so all its requests use one
        /// cookie store.
        /// </summary>
        private readonly CookieContainer _cookieContainer = new CookieContainer();
        /// <summary>
        /// Connection group for all requests; RequestInternal closes it by this name after a
        /// dropped connection.
        /// </summary>
        private readonly string _connectionGroupName = "TELLERADesktopConnectionGroup";

        /// <summary>
        /// Statuses that Request accepts without retrying. RequestInternal labels a non-blank
        /// successful body Accepted, an empty one OK, and a 404 with a parseable error body
        /// NoContent, so retries follow the other caught errors.
        /// </summary>
        private readonly HashSet<HttpStatusCode> _validStatusCodes = new HashSet<HttpStatusCode>() { HttpStatusCode.Accepted, HttpStatusCode.OK, HttpStatusCode.NoContent };

        /// <summary>
        /// Normalizes the base URL: "svc" becomes "svc/" and then "svc/api/v1/", while "svc/api/v1"
        /// only gains the slash. A null or empty URL stays as given.
        /// </summary>
        public RestClient(string baseUrl, string secretKey)
        {
            _baseUrl = baseUrl;
            _secretKey = secretKey;

            if (!string.IsNullOrEmpty(baseUrl) && !_baseUrl.EndsWith("/"))
                _baseUrl += "/";

            if (!string.IsNullOrEmpty(baseUrl) && !_baseUrl.EndsWith("api/v1/"))
                _baseUrl += "api/v1/";
        }


        /// <summary>
        /// The setter stores the value as given, without the slash and api/v1/ normalization the
        /// constructor applies, so callers supply the full prefix ending in /.
        /// </summary>
        public string BaseUrl
        {
            get { return _baseUrl; }
            set { _baseUrl = value; }
        }

        /// <summary>
        /// Copies the decoded token fields into a new credential of type T (RestCredential or
        /// DelegateRestCredential). The raw JWT becomes AuthToken and LastUpdated is the local time
        /// of this call.
        /// </summary>
        private T GetRestCredential<T>(AuthenticationToken authToken) where T : RestCredential, new()
        {
            T cred = new T()
            {
                AuthToken = authToken.webToken,
                Email = authToken.Email,
                Expiration = authToken.Expiration,
                LastUpdated = DateTime.Now,
                UserId = authToken.UserID,
                UserName = authToken.GivenName,
                LoggingEnabled = authToken.LoggingEnabled
            };

            return cred;
        }

        /// <summary>
        /// Decodes the JWT with JwtSecurityTokenHandler and copies the known claims onto authToken.
        /// Other claim types are ignored, and numbers or flags that fail to parse become 0 or false
        /// through SafeTypeConverter.
        /// </summary>
        private void UpdateAuthenticationToken(AuthenticationToken authToken)
        {
            var handler = new JwtSecurityTokenHandler();
            // A result that is not a JwtSecurityToken leaves authToken untouched.
            var jwtToken = handler.ReadToken(authToken.webToken) as JwtSecurityToken;

            if (jwtToken != null)
            {
                foreach (Claim claim in jwtToken.Claims)
                {
                    if (claim.Type == "UserID")
                        authToken.UserID = SafeTypeConverter.ToInt32(claim.Value);
                    else if (claim.Type == "GivenName")
                        authToken.GivenName = claim.Value;
                    else if (claim.Type == "Email")
                        authToken.Email = claim.Value;
                    else if (claim.Type == "SecurityTemplate")
                        authToken.SecurityTemplate = SafeTypeConverter.ToInt32(claim.Value);
                    else if (claim.Type == "exp")
                        authToken.exp = SafeTypeConverter.ToDouble(claim.Value);
                    else if (claim.Type == "iss")
                        authToken.iss = claim.Value;
                    else if (claim.Type == "LoggingEnabled")
                        authToken.LoggingEnabled = SafeTypeConverter.ToBoolean(claim.Value);
                }
            }
        }

        /// <summary>
        /// Wraps a raw token string in an AuthenticationToken and fills in its claims;
        /// RefreshToken, Authenticate and AuthenticateDelegate call it before storing a credential.
        /// </summary>
        private AuthenticationToken GetAuthenticationToken(string tokenString)
        {
            AuthenticationToken result = new AuthenticationToken() { webToken = tokenString };
            UpdateAuthenticationToken(result);
            return result;
        }

        /// <summary>
        /// Looks up a stored credential by user name when T is string, or by user id when T is int.
        /// It re-authenticates first when that credential, or its parent, has expired or
        /// forceAuthentication is set. Any other T, or a missing entry, yields an empty
        /// RestCredential rather than null.
        /// </summary>
        private RestCredential GetCredential<T>(T identifier, bool forceAuthentication = false)
        {
            RestCredential credential = null;

            Func<int, RestCredential> getCredentialTByUserId = delegate (int userId)
                {
                    return RestCredentialCache.Instance.GetCredential(_baseUrl, userId);
                };

            Func<string, RestCredential> getCredentialTByUserName = delegate (string userName)
                {
                    return RestCredentialCache.Instance.GetCredential(_baseUrl, userName);
                };

            Type t = typeof(T);

            if (t == typeof(int) || t == typeof(string))
            {
                credential = (t == typeof(string)) ? getCredentialTByUserName(identifier.ToString()) : getCredentialTByUserId(SafeTypeConverter.ToInt32(identifier));

                if (credential != null)
                {
                    var delegateCredential = credential as DelegateRestCredential;
                    // A delegate is renewed through its parent: the parent's email and the
                    // delegate's UserId go to AuthenticateTokenOnlyInternal, which
                    // re-authenticates the parent and then the delegate.
                    var parentCredential = delegateCredential?.ParentCredential ?? credential;

                    if (parentCredential.IsExpired || forceAuthentication)
                    {
                        // Example: GetCredential<int>(42) finds a delegate whose parent has
                        // expired. The forced call runs client authentication, authenticates the
                        // parent by email, and calls AuthenticateDelegate(parentId, 42), which
                        // stores a new delegate credential; the lookup below then reads the entry
                        // again. This can run inside the lock already held by
                        // AuthenticateTokenOnlyInternal, which a C# lock allows on the same
                        // thread.
                        var response = AuthenticateTokenOnlyInternal(parentCredential.Email, delegateCredential == null ? 0 : delegateCredential.UserId, true);
                        // On failure the caller gets a credential that carries only the Error and
                        // has no AuthToken set, so RequestInternal sends no token header for it.
                        if (response == null || !string.IsNullOrEmpty(response.ErrorResponse.msgId))
                        {
                            // something is wrong ...
                            credential = new RestCredential
                            {
                                Error = response?.ErrorResponse ?? new ErrorResponse()
                            };
                        }
                        else
                        {
                            // Reads the entry again so that the renewed token replaces the expired
                            // credential returned by the first lookup.
                            credential = (t == typeof(string)) ? getCredentialTByUserName(identifier.ToString()) : getCredentialTByUserId(SafeTypeConverter.ToInt32(identifier));

                        }
                    }
                }
            }

            return credential ?? new RestCredential();
        }

        /// <summary>
        /// Returns the stored client credential for clientName, or authenticates the client when
        /// there is none or it has expired. On success the credential is built from the new token
        /// rather than read from the store again; on error the existing credential, or a new one,
        /// carries the error.
        /// </summary>
        private RestCredential GetClientCredential(string clientName)
        {
            RestCredential credential = null;
            credential = RestCredentialCache.Instance.GetCredential(_baseUrl, clientName);
            if (credential == null || credential.IsExpired)
            {
                AuthenticateClient().OnSuccess(s =>
                {
                    credential = GetRestCredential<RestCredential>(s);
                }).OnError(e =>
                {
                    if (credential == null) credential = new RestCredential();
                    credential.Error = e;
                });
            }
            return credential ?? new RestCredential();
        }

        /// <summary>
        /// Posts the batch with the web user's credential; the log call itself is not logged.
        /// </summary>
        public IRestResponse<string> Log(int webUserId, ILogMessagesModel logMessages)
        {
            // Goes through Request, so a status outside _validStatusCodes re-authenticates
            // webUserId and posts the batch a second time.
            var credential = GetCredential<int>(webUserId);
            return Request<string>(_baseUrl + "logs", HttpVerb.POST, credential, JsonConvert.SerializeObject(logMessages), false);
        }

        /// <summary>
        /// Posts an empty JSON object with the current token in the token header and no email. When
        /// the reply has no message, its token is decoded and stored as a credential for the user
        /// named in its claims.
        /// </summary>
        public RestResponse<TokenResponse> RefreshToken(string token)
        {
            var urlPath = _baseUrl + "webtokens/refresh";
            string email = "";
            var response = RequestInternal<TokenResponse>(urlPath, HttpVerb.POST, token, null, email, true, true);
            if (string.IsNullOrEmpty(response.ErrorResponse.message))
            {
                AuthenticationToken authToken = GetAuthenticationToken(response.Result.token);
                RestCredentialCache.Instance.AddOrUpdateCredential(_baseUrl, GetRestCredential<RestCredential>(authToken));
            }
            return response;
        }

        // delegateUserId of 0 indicates it shouldn't be used or false by default
        public RestResponse<AuthenticationToken> AuthenticateTokenOnly(string emailAddress, int delegateUserId = 0)
        {
            // Never forces authentication: a token already stored for the email is returned
            // without any request.
            return AuthenticateTokenOnlyInternal(emailAddress, delegateUserId);
        }

        // delegateUserId of 0 indicates it shouldn't be used or false by default
        private RestResponse<AuthenticationToken> AuthenticateTokenOnlyInternal(string emailAddress, int delegateUserId = 0, bool forceAuth = false)
        {
            // The whole body runs under _credentialLock; the nested forced calls made from
            // GetCredential re-enter the lock on the same thread, and each return inside the lock
            // releases it.
            RestResponse<AuthenticationToken> result = null;

            // threasholding entire function for now, just to ensure that the lock isn't released prematurely for any of the td-api transactions
            lock (_credentialLock)
            {
                // Without force, stored tokens are reused before any request: the user's own token
                // when no delegate is asked for, otherwise the delegate's token, otherwise a new
                // delegate token obtained with the user's stored token.
                if (!forceAuth)
                {
                    // The email is looked up as a user name, and this lookup may itself renew an
                    // expired entry through a nested forced call.
                    RestCredential currentCredentials = GetCredential<string>(emailAddress);
                    if (currentCredentials != null &&
                        !string.IsNullOrEmpty(currentCredentials.AuthToken) &&
                        delegateUserId == 0) //let a request go through to get a new token for the delegate if need be
                    {
                        // The claims are decoded again from the stored JWT, so the returned token
                        // is the cached value, not a new server reply.
                        result = new RestResponse<AuthenticationToken>(GetAuthenticationToken(currentCredentials.AuthToken), new ErrorResponse());
                        return result;
                    }
                    if (delegateUserId > 0)
                    {
                        RestCredential currentDelegateCredentials = GetCredential<int>(delegateUserId);
                        if (currentDelegateCredentials != null && !string.IsNullOrEmpty(currentDelegateCredentials.AuthToken))
                        {
                            result = new RestResponse<AuthenticationToken>(GetAuthenticationToken(currentDelegateCredentials.AuthToken), new ErrorResponse());
                            return result;
                        }
                        else if (currentCredentials != null && !string.IsNullOrEmpty(currentCredentials.AuthToken))
                        {
                            // AuthenticateDelegate stores the delegate credential itself; here the
                            // returned token is only decoded for the caller.
                            var delegateResult = AuthenticateDelegate(currentCredentials.UserId, delegateUserId);
                            if (delegateResult != null && string.IsNullOrEmpty(delegateResult.ErrorResponse.message))
                            {
                                AuthenticationToken authToken = new AuthenticationToken() { webToken = delegateResult.Result.token };

                                UpdateAuthenticationToken(authToken);
                                result = new RestResponse<AuthenticationToken>(authToken, new ErrorResponse());
                            }
                            else
                            {
                                // On failure Result is null, and the error is the delegate call's
                                // ErrorResponse when it is one, otherwise an empty ErrorResponse.
                                result = new RestResponse<AuthenticationToken>(null, delegateResult?.ErrorResponse as ErrorResponse ?? new ErrorResponse());
                            }
                            return result;
                        }
                    }
                }

                // Reached when authentication is forced or no usable stored token exists: the
                // client token authorizes the user authentication request, and the email header
                // identifies the user.
                RestCredential credential = GetClientCredential(_xTelleraConsumer);

                var actionUrl = _baseUrl + "authentication";

                var authenticationRequest = new AuthenticationRequestModel();
                var postData = JsonConvert.SerializeObject(authenticationRequest);

                result = RequestInternal<AuthenticationToken>(actionUrl, HttpVerb.POST,
                    credential.AuthToken,
                    emailAddress, postData, true, false);
                if (string.IsNullOrEmpty(result.ErrorResponse.message))
                {
                    // Reached when a non-blank body failed to parse or read as null; the null
                    // return is what GetCredential turns into an error credential.
                    if (result.Result == null) return null;

                    UpdateAuthenticationToken(result.Result);
                    // The user's credential is stored before the delegate step, so that
                    // AuthenticateDelegate can find it by UserID.
                    RestCredentialCache.Instance.AddOrUpdateCredential(_baseUrl, GetRestCredential<RestCredential>(result.Result));

                    if (delegateUserId > 0)
                    {
                        var delegateResult = AuthenticateDelegate(result.Result.UserID, delegateUserId);
                        if (delegateResult != null && string.IsNullOrEmpty(delegateResult.ErrorResponse.message))
                        {
                            AuthenticationToken authToken = new AuthenticationToken() { webToken = delegateResult.Result.token };

                            UpdateAuthenticationToken(authToken);
                            result = new RestResponse<AuthenticationToken>(authToken, new ErrorResponse());
                        }
                        else
                        {
                            result = new RestResponse<AuthenticationToken>(null, delegateResult?.ErrorResponse as ErrorResponse ?? new ErrorResponse());
                        }
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Exchanges the configured secret for a client token. On success the token is stored with
        /// GivenName set to the consumer name. The returned response copies each error field into a
        /// new ErrorResponse, so OnSuccess and OnError see the same msgId.
        /// </summary>
        public RestResponse<AuthenticationToken> AuthenticateClient()
        {
            var actionUrl = _baseUrl + "clientauthentication";

            var authenticationRequest = new ClientAuthenticationRequestModel() { clientId = "YOUR_CLIENT_ID", secret = _secretKey };
            var postData = JsonConvert.SerializeObject(authenticationRequest);

            var response = RequestInternal<ClientAuthenticationModel>(actionUrl, HttpVerb.POST,
              null,
              null, postData, true, false);
            AuthenticationToken result = new AuthenticationToken();
            if (response.Success)
            {
                result.webToken = response == null ? null : response.Result == null ? null : response.Result.clientToken;
                result.GivenName = _xTelleraConsumer;

                //Keep things generic so they can be shared with the web client
                RestCredentialCache.Instance.AddOrUpdateCredential(actionUrl, GetRestCredential<RestCredential>(result));
            }

            return new RestResponse<AuthenticationToken>(result, new ErrorResponse()
            {
                errorId = response.ErrorResponse.errorId,
                Exception = response.ErrorResponse.Exception,
                message = response.ErrorResponse.message,
                msgId = response.ErrorResponse.msgId,
                RequestUrl = response.ErrorResponse.RequestUrl,
                StatusCode = response.ErrorResponse.StatusCode
            });
        }

        /// <summary>
        /// Authenticates a user by email alone, with no API token header, and returns the full
        /// AuthenticationModel. A reply without a message has its webToken decoded and stored.
        /// </summary>
        public RestResponse<AuthenticationModel> Authenticate(string emailAddress)
        {
            var actionUrl = _baseUrl + "authentication";

            var authenticationRequest = new AuthenticationRequestModel();

            var postData = JsonConvert.SerializeObject(authenticationRequest);

			var response = RequestInternal<AuthenticationModel>(actionUrl, HttpVerb.POST,
			  null,
			  emailAddress, postData, true, true);

            if (string.IsNullOrEmpty(response.ErrorResponse.message))
            {
                // A non-blank body that failed to parse or read as null returns null instead of
                // the response.
                if (response.Result == null) return null;

                AuthenticationToken authToken = GetAuthenticationToken(response.Result.webToken);

                RestCredentialCache.Instance.AddOrUpdateCredential(_baseUrl, GetRestCredential<RestCredential>(authToken));
            }

            return response;
        }

        /// <summary>
        /// Uses the acting user's stored token to get a token for delegateUserId. It stores the
        /// result as a DelegateRestCredential whose ParentCredential is the acting user's
        /// credential, and GetCredential relies on that link to renew the delegate through its
        /// parent.
        /// </summary>
        public RestResponse<AuthenticationDelegateResponseModel> AuthenticateDelegate(int webUserId, int delegateUserId)
        {
            // May renew the acting user's token first if it has expired.
            RestCredential credential = GetCredential<int>(webUserId);
            var actionUrl = _baseUrl + "authentication/delegate";
            var authenticationDelegateRequest = new AuthenticationDelegateRequestModel() { delegateUserId = delegateUserId };
            var postData = JsonConvert.SerializeObject(authenticationDelegateRequest);

            var response = RequestInternal<AuthenticationDelegateResponseModel>(actionUrl, HttpVerb.POST, credential.AuthToken,
                                                                                null, postData, true, false);

            if (string.IsNullOrEmpty(response.ErrorResponse.message))
            {
                if (response.Result == null) return null;

                AuthenticationToken authToken = GetAuthenticationToken(response.Result.token);
                var delegateCredential = GetRestCredential<DelegateRestCredential>(authToken);
                delegateCredential.ParentCredential = credential;
                RestCredentialCache.Instance.AddOrUpdateCredential(_baseUrl, delegateCredential);
            }

            return response;
        }

        /// <summary>
        /// Sends through RequestInternal. When the status is outside _validStatusCodes, a
        /// credential was given and retryOnFailure is true, it forces re-authentication of
        /// credential.UserId and sends once more, returning the second response whatever its
        /// status.
        /// </summary>
        private RestResponse<T> Request<T>(string url, HttpVerb verb, RestCredential credential, string postData = null, bool logRequest = true, bool retryOnFailure = true)
        {
            var response = RequestInternal<T>(url, verb, (credential == null ? null : credential.AuthToken), null, postData, logRequest);

            if (!_validStatusCodes.Contains(response.ErrorResponse.StatusCode) && credential != null && retryOnFailure)
            {
                // For a delegate credential this renews through the parent, as GetCredential
                // describes.
                RestCredential newCredentials = GetCredential<int>(credential.UserId, true);

                if (newCredentials != null)
                {
                    response = RequestInternal<T>(url, verb, newCredentials.AuthToken, null, postData, logRequest);
                }
            }
            return response;
        }

        /// <summary>
        /// Performs one HTTP exchange with a new TelleraWebClient and returns a RestResponse. A
        /// parsed body gets status Accepted, and an empty body gets message "No Data Returned."
        /// with status OK. A 404 carrying a parseable error body becomes an empty NoContent
        /// response, and any other exception becomes an ErrorResponse with the HTTP status or 0.
        /// </summary>
        private RestResponse<T> RequestInternal<T>(string url, HttpVerb verb, string authToken = null, string email = null, string postData = null, bool logRequest = true, bool logRequestBody = true)
        {
            bool responseDeserialized = false;

            // A new client for each call, disposed in finally; the cookies and the connection
            // group are shared through the instance fields.
            TelleraWebClient request = new TelleraWebClient(_requestTimeout, _cookieContainer, _connectionGroupName);
            request.Encoding = Encoding.UTF8;

            RestResponse<T> restResponse = null;
            // The consumer name and the JSON content type are always sent; the API token and the
            // portal email are added only when non-empty.
            request.Headers["x-tellera-consumer"] = this._xTelleraConsumer;
            request.Headers["content-type"] = "application/json";

            if (!string.IsNullOrEmpty(authToken))
                request.Headers["x-tellera-api-token"] = authToken;

            if (!string.IsNullOrEmpty(email))
                request.Headers["x-tellera-portal-auth"] = email;

            string stringResponse = string.Empty;

            try
            {
                switch (verb)
                {
                    case HttpVerb.GET:
                        stringResponse = request.DownloadString(url);
                        break;

                    case HttpVerb.POST:
                    case HttpVerb.PUT:
                    case HttpVerb.PATCH:
                    case HttpVerb.DELETE:
                        if (postData == null)
                        {
                            // having to set the postData to an empty json object... somewhat reminiscent of setting something to {0}
                            postData = "{}";
                        }
                        // The verb name is the HTTP method string; for example, HttpVerb.PATCH
                        // sends PATCH.
                        stringResponse = request.UploadString(url, verb.ToString().ToUpper(), postData);
                        break;
                    default:
                        throw new Exception("Unsupported http method: " + verb);
                }

                // A non-blank body is parsed as T. If parsing fails, Result is default(T) while
                // the status is still Accepted with no message, so callers check Result for null.
                if (!string.IsNullOrEmpty(stringResponse) && !string.IsNullOrWhiteSpace(stringResponse))
                {
                    T data;
                    responseDeserialized = TryDeserializeObject(stringResponse, out data);
                    restResponse = new RestResponse<T>(data, new ErrorResponse() { StatusCode = System.Net.HttpStatusCode.Accepted });
                }
                else
                {
                    try
                    {
                        // A blank body sets a message, so callers that test message, such as
                        // Authenticate, skip caching, while msgId stays empty for OnSuccess.
                        restResponse = new RestResponse<T>(default(T), new ErrorResponse() { message = "No Data Returned.", StatusCode = System.Net.HttpStatusCode.OK });
                    }
                    catch (MissingMethodException)
                    {
                        restResponse = new RestResponse<T>(default(T), new ErrorResponse() { message = "No Data Returned.", StatusCode = System.Net.HttpStatusCode.OK });

                    }
                }
            }
            catch (Exception ex)
            {
                WebException webEx = ex as WebException;
                ErrorResponse errorResponse = null;
                // Only a WebException that carries a server response has a body to read; timeouts
                // and failed connections leave this null.
                Stream responseStream = webEx == null ? null : webEx.Response == null ? null : webEx.Response.GetResponseStream();
                bool flowAsResponse = false;

                // Yields 0 when there was no HTTP response. 0 is not in _validStatusCodes, so
                // Request retries such failures.
                HttpStatusCode typedStatusCode = GetHttpStatusCode(webEx);

                // The server's error body is parsed as an ErrorResponse; if that fails,
                // errorResponse stays null and is built from the exception below.
                if (responseStream != null && !responseDeserialized)
                {
                    using (StreamReader sr = new StreamReader(responseStream))
                    {
                        var stringErrorResponse = sr.ReadToEnd();
                        if (!string.IsNullOrEmpty(stringErrorResponse))
                        {
                            TryDeserializeObject(stringErrorResponse, out errorResponse);

                            // A 404 whose body parsed as an error is treated as an empty result:
                            // status NoContent (set below) and message "No Data Returned.".
                            // Request does not retry it, because NoContent is valid.
                            if (errorResponse != null && typedStatusCode == HttpStatusCode.NotFound)
                            {
                                flowAsResponse = true;
                                restResponse = new RestResponse<T>(default(T), new ErrorResponse() { message = "No Data Returned." });
                            }
                        }
                    }
                }

                // the underlying connection must be closed
                if (webEx != null && webEx.Message.Contains("underlying connection was closed"))
                {
                    TelleraWebClient.CloseConnectionGroup(url, _connectionGroupName);
                }

                if (!flowAsResponse)
                {
                    // With no parseable error body, the message is the full exception text. For a
                    // WebException, errorId and msgId come from its WebExceptionStatus; a timeout
                    // gives msgId "Timeout". Other exceptions leave msgId empty, so OnError does
                    // not fire for them.
                    if (errorResponse == null)
                    {
                        errorResponse = new ErrorResponse() { message = ex.ToString() };
                        if (webEx != null)
                        {
                            errorResponse.errorId = (int)webEx.Status;
                            errorResponse.msgId = webEx.Status.ToString();
                        }
                    }
                    // The exception and the URL are attached whether the error came from the body
                    // or from the exception, and the status is the HTTP status or 0.
                    restResponse = new RestResponse<T>(default(T), errorResponse) { ErrorResponse = { Exception = ex, RequestUrl = url } };
                    restResponse.ErrorResponse.StatusCode = typedStatusCode;
                }
                else
                {
                    restResponse.ErrorResponse.StatusCode = HttpStatusCode.NoContent;
                }
            }
            finally
            {
                if (request != null) request.Dispose();
            }

            return restResponse;
        }

        private static bool IsEmptyResultResponse<T>(RestResponse<T> response, ErrorResponse ackResponse)
        {
            return ((response.ErrorResponse.StatusCode == HttpStatusCode.NotFound || response.ErrorResponse.StatusCode == HttpStatusCode.NoContent) &&
                !string.IsNullOrEmpty(ackResponse.message) && (ackResponse.message.IndexOf("no results", 0, StringComparison.InvariantCultureIgnoreCase) > -1 ||
                ackResponse.message.IndexOf("noresults", 0, StringComparison.InvariantCultureIgnoreCase) > -1));
        }

        /// <summary>
        /// Reads the HTTP status from a WebException's response. When there is none it returns 0,
        /// which matches no HttpStatusCode member.
        /// </summary>
        private HttpStatusCode GetHttpStatusCode(WebException we)
        {
            if (we != null && we.Response is HttpWebResponse)
            {
                return ((HttpWebResponse)we.Response).StatusCode;
            }
            return 0;
        }

        /// <summary>
        /// Deserializes with Json.NET and turns any exception into false and default(T), so parse
        /// failures do not escape RequestInternal.
        /// </summary>
        private static bool TryDeserializeObject<T>(string json, out T item)
        {
            try
            {
                item = JsonConvert.DeserializeObject<T>(json);
                return true;
            }
            catch (Exception)
            {
                item = default(T);
            }
            return false;
        }

        /// <summary>
        /// Deletes a calendar event, or with isRecurrence one occurrence identified by its start
        /// time. AuthenticateTokenOnly runs first and its result is discarded: when no token is
        /// stored for the email it authenticates and stores one, which GetCredential may then find
        /// by webUserId.
        /// </summary>
        public RestResponse<string> CancelCalendaringEvent(int webUserId, string webUserEmail, string calendarId, DateTime occurrenceDateTime, bool isRecurrence)
        {
            AuthenticateTokenOnly(webUserEmail);
            var credential = GetCredential<int>(webUserId);

            string actionUrl = string.Empty;
            if (isRecurrence)
            {
                // instanceStartTime selects the occurrence; GetRfc3339UtcString formats
                // occurrenceDateTime for it.
                actionUrl = _baseUrl + "calendaring/events/" + calendarId + "?instanceStartTime=" + GetRfc3339UtcString(occurrenceDateTime) + "&organizerEmail=" + webUserEmail;
            }
            else
            {
                actionUrl = _baseUrl + "calendaring/events/" + calendarId + "?organizerEmail=" + webUserEmail;
            }

            // DELETE with no body, so RequestInternal sends "{}".
            return Request<string>(actionUrl, HttpVerb.DELETE, credential);
        }

        /// <summary>
        /// Moves an event to new start and end times: it reads the event with GET, shifts its times
        /// and writes the whole event back with PUT to the same URL. If the GET yields no event,
        /// that response is returned unchanged.
        /// </summary>
        public RestResponse<CalendarEvent> EditCalendaringEvent(int webUserId, string webUserEmail, string calendarId,
            DateTime start, DateTime end, DateTime occurrenceDateTime, bool isRecurrence)
        {
            AuthenticateTokenOnly(webUserEmail);
            var credential = GetCredential<int>(webUserId);

            string actionUrl = string.Empty;
            if (isRecurrence)
            {
                actionUrl = _baseUrl + "calendaring/events/" + calendarId + "?instanceStartTime=" + GetRfc3339UtcString(occurrenceDateTime) + "&organizerEmail=" + webUserEmail;
            }
            else
            {
                actionUrl = _baseUrl + "calendaring/events/" + calendarId + "?organizerEmail=" + webUserEmail;
            }

            var getResponse = Request<CalendarEvent>(actionUrl, HttpVerb.GET, credential);
            var calendarEvent = getResponse.Result;
            if (calendarEvent == null) return getResponse;
            //calculate minutes between user supplied dates and excisting event... add/sub
            var startDiff = (start - calendarEvent.start.UtcDateTime).TotalMinutes;
            // Same as startDiff. Example: a stored end of 10:00 UTC and an end of 09:30 give -30,
            // which moves the end half an hour earlier. The subtraction ignores DateTime.Kind, so
            // end is read as a UTC clock time.
            var endDiff = (end - calendarEvent.end.UtcDateTime).TotalMinutes;

            //add/subtract minutes
            calendarEvent.start = calendarEvent.start.AddMinutes(startDiff);
            // AddMinutes shifts the instant while keeping each DateTimeOffset's own offset.
            calendarEvent.end = calendarEvent.end.AddMinutes(endDiff);

            // Utc zone handling writes DateTime values as UTC; the whole event is sent, attendees
            // included.
            var postData = JsonConvert.SerializeObject(calendarEvent, GetJsonSerializerSettings());

            return Request<CalendarEvent>(actionUrl, HttpVerb.PUT, credential, postData);
        }

        /// <summary>
        /// Formats the value as it is with a literal Z and does no conversion to UTC, so callers
        /// pass a UTC time.
        /// </summary>
        private string GetRfc3339UtcString(DateTime utcDateTime)
        {
            return utcDateTime.ToString("yyyy-MM-ddTHH:mm:ssZ");
        }

        private JsonSerializerSettings GetJsonSerializerSettings() { return new JsonSerializerSettings { DateTimeZoneHandling = DateTimeZoneHandling.Utc }; }
    }
}
