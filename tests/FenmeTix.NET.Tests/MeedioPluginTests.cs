/*
 * Tests drive the Meedio plug-in through OnMessage as the host would, with a local FenmeTixServer
 * on one side and a MeedioSystem on the other whose MessageSent event records what the plug-in
 * raises. Each test calls Load first, then feeds messages and checks the server's log, LCD buffer
 * or the recorded messages. Dispose sends PluginClosing unless the test already closed, then stops
 * the server.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Threading;
using FenmeTix.Stubs;
using Meedio;
using Meedio.NET;
using Xunit;

namespace FenmeTix.NET.Tests
{
	/// <summary>
	/// The Meedio plug-in, loaded and fed as the host does, against the server stand-in.
	/// </summary>
	public class MeedioPluginTests : IDisposable
	{
		readonly FenmeTixServer server = new FenmeTixServer(AppDomain.CurrentDomain.BaseDirectory);
		readonly FenmeTixMeedio plugin = new FenmeTixMeedio();
		readonly MeedioSystem system = new MeedioSystem();
		readonly List<Message> sent = new List<Message>();
		readonly AutoResetEvent got = new AutoResetEvent(false);

		public MeedioPluginTests()
		{
			// Each raised message is recorded under a lock and sets got, so a test blocked in
			// WaitOne wakes.
			system.MessageSent += m => { lock (sent) sent.Add(m); got.Set(); };
		}

		void Load(params string[] settings)
		{
			Item item = new Item();
			PluginProperty prop = new PluginProperty();
			// Every property the plug-in reports, from index 1 until GetProperty returns false, is
			// seeded with its default so later overrides win.
			for (int i = 1; plugin.GetProperty(i, prop); i++) item.set_Values(prop.Name, prop.DefaultValue);
			// The plug-in is pointed at the port that Start returns.
			item.set_Values("itrans-server", "localhost:" + server.Start(0));
			// Settings come as key/value pairs: ("itrans-send", "false") sets one key.
			for (int i = 0; i < settings.Length; i += 2) item.set_Values(settings[i], settings[i + 1]);
			string error;
			Assert.True(plugin.SetProperties(item, out error));
			plugin.OnMessage(system, Send(Message.PluginLoaded));
		}

		Message Send(string subject, params string[] keysAndValues)
		{
			Message m = new Message(system, subject);
			for (int i = 0; i < keysAndValues.Length; i += 2) m.set_Values(keysAndValues[i], keysAndValues[i + 1]);
			return m;
		}

		string LcdRow(int row)
		{
			// Lcd is read as 40-byte rows, so row 1 spans bytes 40 to 79, with trailing padding
			// trimmed.
			return Encoding.ASCII.GetString(server.Lcd, row * 40, 40).TrimEnd();
		}

		bool closed;

		void Close()
		{
			plugin.OnMessage(system, Send(Message.PluginClosing));
			closed = true;
		}

		public void Dispose()
		{
			// This avoids sending PluginClosing a second time when the test has already called
			// Close.
			if (!closed) Close();
			server.Stop();
		}

		[Fact]
		public void SendMessageReachesTheServer()
		{
			Load();
			plugin.OnMessage(system, Send("fenmetix.send", "Remote", "dvd", "command", "play"));
			Assert.Contains("SEND remote=dvd command=play address=0x00000000", server.Log);
			Assert.Contains("fenmetix.send", system.Masks);
		}

		[Fact]
		public void SendingCanBeSwitchedOff()
		{
			Load("itrans-send", "false");
			plugin.OnMessage(system, Send("fenmetix.send", "remote", "dvd", "command", "play"));
			Assert.DoesNotContain(server.Log, l => l.StartsWith("SEND"));
			// With sending off, the subject is also left out of Masks.
			Assert.DoesNotContain("fenmetix.send", system.Masks);
		}

		[Fact]
		public void ReceivedCodeBecomesAnInputMessage()
		{
			Load("itrans-adrflag", "true");
			server.Push("tv", "mute");
			Assert.True(got.WaitOne(5000));
			Message input = sent[0];
			Assert.Equal("input", input.Subject);
			Assert.Equal("tvmute:0.0", input.get_Values("key"));
			Assert.Equal("FenmeTix", input.get_Values("source"));
		}

		[Fact]
		public void MusicStateIsShownOnTheDisplay()
		{
			Load("itrans-enabledisplay", "true");
			Assert.Equal("Welcome to", LcdRow(0));
			plugin.OnMessage(system, Send("datafeed.data.music.now-playing", "Artist", "The Band", "Album", "Live", "caption", "Opening", "track", "3", "play-state", "play"));
			plugin.OnMessage(system, Send("datafeed.data.music.time", "total", "245000", "elapsed", "61000"));
			Assert.Equal("Live", LcdRow(0));          // 61 s into the track: the album
			// 245000 ms is 4:05 and 61000 ms is 1:01, and track "3" is shown as T03.
			Assert.Equal("\u0001 T03  1:01/4:05", LcdRow(1));
			Close();
			Assert.True(server.ClockRunning);
		}
	}
}
