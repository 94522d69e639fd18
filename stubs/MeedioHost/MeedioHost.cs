// STAND-IN for the Meedio host: a short example that loads the FenmeTix plug-in (a path to
// MeedioNET.dll) the way the host does, sets it up against a FenmeTix server (host:port, the server
// stand-in by default), sends it a few messages and prints the messages it sends back.
// Usage: MeedioHost.exe <path to MeedioNET.dll> [server host:port]
using System;
using System.Linq;
using System.Reflection;
using System.Threading;

namespace Meedio
{
	public static class MeedioHost
	{
		static Message Msg(MeedioSystem system, string subject, params string[] keysAndValues)
		{
			Message m = new Message(system, subject);
			for (int i = 0; i + 1 < keysAndValues.Length; i += 2) m.set_Values(keysAndValues[i], keysAndValues[i + 1]);
			return m;
		}

		public static void Main(string[] args)
		{
			Type type = Assembly.LoadFrom(args[0]).GetTypes().First(t => typeof(IMeedioPlugin).IsAssignableFrom(t));
			IMeedioPlugin plugin = (IMeedioPlugin)Activator.CreateInstance(type);
			MeedioSystem system = new MeedioSystem();
			system.MessageSent += m => Console.WriteLine("plug-in sent " + m.Subject + ": "
				+ string.Join(", ", m.Values.Select(v => v.Key + "=" + v.Value)));

			Item settings = new Item();
			PluginProperty prop = new PluginProperty();
			for (int i = 1; plugin.GetProperty(i, prop); i++)
			{
				Console.WriteLine("property " + prop.Name + " (" + prop.Caption + ") default " + prop.DefaultValue);
				settings.set_Values(prop.Name, prop.DefaultValue);
			}
			settings.set_Values("itrans-server", args.Length > 1 ? args[1] : "localhost:21000");
			settings.set_Values("itrans-enabledisplay", "true");
			string error;
			plugin.SetProperties(settings, out error);

			plugin.OnMessage(system, Msg(system, Message.PluginLoaded));
			Console.WriteLine("subscribed: " + string.Join(" ", system.Masks));
			plugin.OnMessage(system, Msg(system, "fenmetix.send", "remote", "tv", "command", "power"));
			plugin.OnMessage(system, Msg(system, "datafeed.data.music.now-playing", "Artist", "The Band", "Album", "Live", "caption", "Opening", "track", "3", "play-state", "play"));
			plugin.OnMessage(system, Msg(system, "datafeed.data.music.time", "total", "245000", "elapsed", "61000"));
			Console.WriteLine("waiting 5 s for received IR codes (type \"remote command\" into the server) ...");
			Thread.Sleep(5000);
			plugin.OnMessage(system, Msg(system, Message.PluginClosing));
			Console.WriteLine("closed");
		}
	}
}
