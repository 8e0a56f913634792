/*
 * Holds a username and password, and unlike the query DTOs it is not an ITelleraQuery.
 */
namespace TELLERA.QueryRequestDtos.Login
{
    public class LoginRequestDto
    {
        public string Username { get; set; }
        public string Password { get; set; }
    }
}
