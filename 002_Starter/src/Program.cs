namespace Starter
{
    // The start: C# takes no Main inside class Main, so it stands here and hands over to Main.Launch.
    static class Program
    {
        [System.STAThread]
        static void Main() { global::Starter.Main.Launch(); }
    }
}
