/*
 * Adds nothing to ListDto, so it carries only ID, Description and Active.
 */
using TELLERA.QueryResponseDtos.Lists;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class AccountDto:ListDto
    {
    }
}
