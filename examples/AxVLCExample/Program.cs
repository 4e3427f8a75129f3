// A caller of the AxVLCPlugin wrapper: it subscribes to playEvent and stopEvent, delivers the
// plug-in's play and stop notifications through AxVLCPluginEventMulticaster, as the plug-in's
// connection point would, and reads Volume while no control is attached (the plug-in is not here).
using System;
using System.Windows.Forms;
using AxAXVLC;

internal static class Program
{
    private static void Main()
    {
        using (var player = new AxVLCPlugin())
        {
            player.playEvent += (sender, e) => Console.WriteLine("playEvent from " + sender.GetType().Name);
            player.stopEvent += (sender, e) => Console.WriteLine("stopEvent from " + sender.GetType().Name);

            var plugin = new AxVLCPluginEventMulticaster(player);
            plugin.play();
            plugin.stop();

            try
            {
                Console.WriteLine("Volume: " + player.Volume);
            }
            catch (AxHost.InvalidActiveXStateException e)
            {
                Console.WriteLine(e.GetType().Name + ": " + e.Message);
            }
        }
    }
}
