// STAND-IN for the Meedio media-center host's plug-in interfaces, which can't be had here: only the
// members the FenmeTix plug-in (013_MeedioNET) uses, with a plain message and item of its own that
// the example host (MeedioHost.cs) and the tests hand to the plug-in.
using System;
using System.Collections.Generic;

namespace Meedio
{
	public interface IMeedioPluginProperty
	{
		string Caption { get; set; }
		string Name { get; set; }
		string DataType { get; set; }
		string HelpText { get; set; }
		string DefaultValue { get; set; }
	}

	public interface IMeedioItem
	{
		object get_Values(string key);
	}

	public interface IMeedioMessage
	{
		int Count { get; }
		string Subject { get; }
		string get_Keys(int index);
		object Get(string key, object defaultValue);
		void set_Values(string key, object value);
		bool IsPluginLoaded();
		bool IsPluginClosing();
		void Send();
	}

	public interface IMeedioSystem
	{
		IMeedioMessage NewMessage(string subject);
		void AddSubjectMask(string mask);
	}

	public interface IMeedioPlugin
	{
		bool GetProperty(int index, IMeedioPluginProperty prop);
		bool SetProperties(IMeedioItem properties, out string errorText);
		bool EditCustomProperty(int window, string propertyName, ref string value);
		bool OnMessage(IMeedioSystem meedioSystem, IMeedioMessage message);
	}

	public class PluginProperty : IMeedioPluginProperty
	{
		public string Caption { get; set; }
		public string Name { get; set; }
		public string DataType { get; set; }
		public string HelpText { get; set; }
		public string DefaultValue { get; set; }
	}

	/// <summary>Keys and values, as settings or as a message's contents.</summary>
	public class Item : IMeedioItem
	{
		public readonly List<KeyValuePair<string, object>> Values = new List<KeyValuePair<string, object>>();

		public object get_Values(string key)
		{
			foreach (var v in Values) if (string.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase)) return v.Value;
			return null;
		}

		public void set_Values(string key, object value)
		{
			Values.RemoveAll(v => string.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase));
			Values.Add(new KeyValuePair<string, object>(key, value));
		}
	}

	/// <summary>A message; Send hands it to the host's system, which keeps what was sent.</summary>
	public class Message : Item, IMeedioMessage
	{
		public const string PluginLoaded = "plugin.loaded", PluginClosing = "plugin.closing";
		readonly MeedioSystem system;

		public Message(MeedioSystem system, string subject)
		{
			this.system = system;
			Subject = subject;
		}

		public string Subject { get; private set; }
		public int Count { get { return Values.Count; } }
		public string get_Keys(int index) { return Values[index].Key; }
		public object Get(string key, object defaultValue) { return get_Values(key) ?? defaultValue; }
		public bool IsPluginLoaded() { return Subject == PluginLoaded; }
		public bool IsPluginClosing() { return Subject == PluginClosing; }
		public void Send() { system.Sent(this); }
	}

	public class MeedioSystem : IMeedioSystem
	{
		public readonly List<string> Masks = new List<string>();
		public event Action<Message> MessageSent;

		public IMeedioMessage NewMessage(string subject) { return new Message(this, subject); }
		public void AddSubjectMask(string mask) { Masks.Add(mask); }

		internal void Sent(Message m)
		{
			Action<Message> h = MessageSent;
			if (h != null) h(m);
		}
	}
}
