namespace PCS1121.My
{
    /// <summary>The program's My namespace, as VB gives it: the computer the program runs on.</summary>
    internal static class MyProject
    {
        private static readonly Microsoft.VisualBasic.Devices.Computer computer = new Microsoft.VisualBasic.Devices.Computer();

        internal static Microsoft.VisualBasic.Devices.Computer Computer
        {
            get { return computer; }
        }
    }
}
