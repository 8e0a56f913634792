/*
 * Holds integer version numbers and sentinel ids; SetupDefaultId and OtherBuildingId share -10, so
 * the value alone does not say which is meant.
 */
namespace TELLERA.Constants
{
    public static class Numbers
    {
        public const int ServerVersion = 44;

        public const int NoneId = 0;
        public const int AllId = -1;
        public const int EMSIDNothing = -9999;
        public const int SetupDefaultId = -10;

        public const int OtherBuildingId = -10;

        public const int ServerMinorVersion = 1;
    }
}
