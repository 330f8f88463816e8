/*
 * Five serializable exception types, each with the usual empty, message, and message-plus-inner
 * constructors that pass straight to System.Exception and add no members of their own. ParseFile
 * throws FileMissingException when the source file does not exist, before any output is written.
 */
using System;

namespace DRAVONIX.Exceptions
{
	/// <summary>
	/// The Doc Proc File Missing Exception
	/// </summary>
	[Serializable()]
    public class FileMissingException : System.Exception
    {
        public FileMissingException() : base() { }
        public FileMissingException(string message) : base(message) { }
        public FileMissingException(string message, System.Exception inner) : base(message, inner) { }
    }

	[Serializable()]
	public class NothingSelectedException : System.Exception
	{
		public NothingSelectedException() : base() { }
		public NothingSelectedException(string message) : base(message) { }
		public NothingSelectedException(string message, System.Exception inner) : base(message, inner) { }
	}

	[Serializable()]
	public class DataSetEmptyException : System.Exception
	{
		public DataSetEmptyException() : base() { }
		public DataSetEmptyException(string message) : base(message) { }
		public DataSetEmptyException(string message, System.Exception inner) : base(message, inner) { }
	}

	[Serializable()]
	public class UnexpectedDataSetEmptyException : System.Exception
	{
		public UnexpectedDataSetEmptyException() : base() { }
		public UnexpectedDataSetEmptyException(string message) : base(message) { }
		public UnexpectedDataSetEmptyException(string message, System.Exception inner) : base(message, inner) { }
	}

	/// <summary>
	/// Thrown by ResolveMapping when a complex-model type value matches neither Deposits nor
	/// Payments; it is a separate type from System.ArgumentOutOfRangeException, and ParseFile does
	/// not catch it, so it ends the run.
	/// </summary>
	[Serializable()]
	public class OutOfRangeException : System.Exception
	{
		public OutOfRangeException() : base() { }
		public OutOfRangeException(string message) : base(message) { }
		public OutOfRangeException(string message, System.Exception inner) : base(message, inner) { }
	}
}
