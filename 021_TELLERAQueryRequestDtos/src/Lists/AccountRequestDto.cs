/*
 * Inherits every list filter and its constructor defaults from ListRequestDto without adding
 * members.
 */
namespace TELLERA.QueryRequestDtos.Lists
{
    public class AccountRequestDto : ListRequestDto
    {
    }
   
}
