/*
 * Pairs a status header with a copy of the first len bytes of data. Data shorter than len makes
 * Array.Copy throw.
 */
using System;

namespace FenmeTix.NET
{
	public class STATUSINFO
	{
		public STATUSTYPE stype;
		public byte[] sdata;

		public STATUSINFO(STATUSTYPE st, byte[] data)
		{
			stype=st;
			sdata=new byte[st.len];

			Array.Copy(data, sdata, st.len);
		}
	}
}
