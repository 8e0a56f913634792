/*
 * Pairs a Token string with an Expires DateTime in the response returned from login.
 */
using System;

namespace TELLERA.QueryResponseDtos.Login
{
    public class LoginResponseDto
    {
        public string Token { get; set; }
        public DateTime Expires { get; set; }
    }
}
