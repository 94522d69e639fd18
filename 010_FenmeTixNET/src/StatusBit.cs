namespace FenmeTix.NET
{
	/// <summary>
	/// Feature bits of a device's status line, by the feature word they belong to.
	/// </summary>
	public class StatusBit
	{
		public class IRDeviceFeatures
		{
			// Capabilities names no bit of the first feature word for a device without IR input,
			// so no device has this flag.
			public const uint DEVICEMODE_NO_IRIN = 0;
		}

		public class IRDeviceFeatures2
		{
			public const uint xIRPIN = Capabilities.FN2_IRIN_EXTRA_LINE;
		}

		public class xFlags
		{
			public const uint xFlag3_NO_IR_INPUT = Capabilities.FN3_NO_RECEIVE;
		}
	}
}
