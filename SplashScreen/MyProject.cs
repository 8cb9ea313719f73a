using Microsoft.VisualBasic.ApplicationServices;

namespace My
{
    // What a VB project's My.MyProject gives SplashScreen_Load: the running program's assembly information.
    internal static class MyProject
    {
        internal static readonly ApplicationBase Application = new ApplicationBase();
    }
}
