namespace The_best_Search.My
{
    // The program's My object: only the Application that MySettings reads.
    internal static class MyProject
    {
        private static MyApplication application;

        internal static MyApplication Application
        {
            get
            {
                if (application == null)
                {
                    application = new MyApplication();
                }
                return application;
            }
        }
    }
}
