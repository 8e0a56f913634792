/*
 * Reuses ListDto unchanged, so a template is just ID, Description and Active.
 */
namespace TELLERA.QueryResponseDtos.Lists
{
    public class ReservationWizardTemplateDto:ListDto
    {
    }
}
