/*
 * An ApplicationException subtype whose three constructors pass the message and inner exception
 * straight to the base.
 */
using System;

namespace FenmeTix.NET
{
	public class FenmeTixConnectionException : System.ApplicationException
	{
		public FenmeTixConnectionException() : base () {}
		public FenmeTixConnectionException(string message) : base (message) {}
		public FenmeTixConnectionException(string message,Exception inner) : base(message, inner) {}
	}
}
