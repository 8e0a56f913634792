/*
 * Process-wide store of REST credentials, keyed first by service address and then by user name,
 * with both keys compared case-insensitively under invariant rules. The single instance is created
 * lazily through Instance. Callers add or replace credentials with AddOrUpdateCredential and look
 * them up by address alone, by user name, by user id or by email. Every lookup returns null when
 * the address or a match is absent.
 */
using System;
using System.Collections.Concurrent;
using System.Linq;

namespace TELLERA.AppFacadeTranslator.PlatformServices
{
	public class RestCredentialCache
    {
        /// <summary>
        /// The outer key is the address and the inner key the user name, so each address holds at
        /// most one credential per user name.
        /// </summary>
        private ConcurrentDictionary<string, ConcurrentDictionary<string, RestCredential>> _credentials;
	    private static RestCredentialCache _instance;
	    private static object _lockObject = new object();

        public static RestCredentialCache Instance
	    {
	        get
	        {
	            // Double-checked locking: the lock is taken only while no instance exists. The
	            // second check stops two threads that both saw null from each creating a cache.
	            if (_instance == null)
	            {
					lock (_lockObject)
	                {
	                    if (_instance == null)
	                    {
	                        _instance = new RestCredentialCache();
	                    }
	                }
	            }
	            return _instance;
	        }
	    }

		private RestCredentialCache()
		{
		    _credentials = new ConcurrentDictionary<string, ConcurrentDictionary<string, RestCredential>>(StringComparer.InvariantCultureIgnoreCase);
        }

		public void AddOrUpdateCredential(string url, RestCredential credential)
		{
		    ConcurrentDictionary<string, RestCredential> needCred;
		    if (!_credentials.TryGetValue(url, out needCred))
		    {
		        needCred = new ConcurrentDictionary<string, RestCredential>(StringComparer.InvariantCultureIgnoreCase);
                _credentials[url] = needCred;
		    }

            // A later credential with the same user name, ignoring case, replaces the earlier one
            // for that address. A null UserName makes the indexer throw.
            needCred[credential.UserName] = credential;
        }

		public RestCredential GetCredential(string url)
		{
		    ConcurrentDictionary<string, RestCredential> needCred;
		    if (_credentials.TryGetValue(url, out needCred))
		    {
		        // Returns whichever credential the inner dictionary enumerates first; when one
		        // address holds several users, that is not tied to insertion order.
		        return needCred.Values.FirstOrDefault();
		    }

		    return null;
		}

		public RestCredential GetCredential(string url, string userName)
        {
            ConcurrentDictionary<string, RestCredential> needCred;
		    if (_credentials.TryGetValue(url, out needCred))
            {
                RestCredential returnValue = null;
                if (needCred.TryGetValue(userName, out returnValue))
                    return needCred[userName];
            }

            return null;
        }

		public RestCredential GetCredential(string url, int userId)
		{
			ConcurrentDictionary<string, RestCredential> needCred;
		    if (_credentials.TryGetValue(url, out needCred))
		    {
		        // Linear scan over a snapshot of the values; if several credentials share the id,
		        // the first one enumerated wins.
		        return needCred.Values.ToList().FirstOrDefault(c => c.UserId == userId);
		    }

			return null;
		}

		public RestCredential GetCredentialByEmail(string url, string email)
		{
			ConcurrentDictionary<string, RestCredential> needCred;
		    if (_credentials.TryGetValue(url, out needCred))
		    {
		        return needCred.Values.ToList().FirstOrDefault(c => string.Equals(c.Email, email, StringComparison.InvariantCultureIgnoreCase));
		    }

		    return null;
		}
	}
}
