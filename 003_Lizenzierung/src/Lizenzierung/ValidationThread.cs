namespace Lizenzierung
{
	using System;
	using System.Threading;

	// -----------------------------------------------------------------

	/// <summary>
	/// Eine Klasse zur Überwachung einer Prüfung, die sich im Hintergrund
	/// vollzieht.
	/// </summary>
	///
	internal sealed class ValidationThread
	{
		#region Konstruktion und Zerstörung

		/// <summary>
		/// Erzeugt eine neue Monitoringklasse mit den angegebenen Werten.
		/// </summary>
		///
		public ValidationThread(RequestHandler validationMethod, EvaluationContext context, bool reportError,
			object[] args, EventHandler completedHandler)
		{
			context.T(this);

			CompletedHandler = completedHandler;
			Context = context;
			ReportErrors = reportError;
			Validator = validationMethod;
			Arguments = args;

			Worker = new Thread(new ThreadStart(this.Run));
			Worker.Start();
		}
		internal bool CancelRequested = false;
		internal readonly EventHandler CompletedHandler;
		internal readonly Thread Worker;
		internal readonly EvaluationContext Context;
		internal readonly bool ReportErrors;
		internal readonly RequestHandler Validator;
		internal readonly object[] Arguments;
		internal ConnectionState Outcome;
		internal bool Done = false;
		internal Exception Fault = null;
		private int completionSignalled = 0;

		#endregion

		// -------------------------------------------------------------

		#region Methoden

		/// <summary>
		/// Gibt an, ob die Prüfung abgeschlossen ist.
		/// </summary>
		///
		public bool IsCompleted
		{
			get { return (Done); }
		}

		/// <summary>
		/// Die bei der Prüfung aufgetretene Ausnahme.
		/// </summary>
		///
		public Exception Error
		{
			get { return (Fault); }
		}

		#endregion

		// -------------------------------------------------------------

		#region Thread

		private void Run()
		{
			// Diese Methode wird in einem eigenständigen Thread ausgeführt
			// (also asynchron.)

			try
			{
				try
				{
					// Validierungsmethode ausführen
					Outcome = Validator(Context, ReportErrors,
						Arguments);
					Done = true;
				}
				catch (Exception exception)
				{
					if (ReportErrors)
					{
						// Eigene Ausnahme?
						if (exception is ThreadAbortException)
						{
							if (! CancelRequested)
							{
								Context.Report(("Abortion of the validation."),
									null, exception,
									RecordSeverity.Low);
							}
						}
						else
							Context.Report(("Error processing the validation."),
								null, exception,
								RecordSeverity.High);
					}

					// Ausnahme für Rückgabewert speichern
					this.Fault = exception;

					this.CancelRequested = true;
					this.Done = true;
				}
			}
			finally
			{
				SignalCompleted();

				Context.U(this);
			}
		}

		private void SignalCompleted()
		{
			if (Interlocked.Exchange(ref completionSignalled, 1) == 0 && CompletedHandler != null)
				CompletedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Bricht die Hintergrundprüfung ab.
		/// </summary>
		///
		public void Cancel()
		{
			CancelRequested = true;

			// Thread abbrechen
			Worker.Abort();

			try
			{
				// Prüfung beendet
				Done = true;

				SignalCompleted();
			}
			catch (Exception exception)
			{
				if (ReportErrors)
				{
					Context.Report(("Error processing the validation."),
						null, exception, RecordSeverity.High);
				}
			}
		}

		/// <summary>
		/// Wartet so lange, bis die Hintergrundvalidierung abgeschlossen ist und
		/// gibt danach das Ergebnis zurück.
		/// </summary>
		///
		public ConnectionState GetResult()
		{
			if (CancelRequested)
				return ((ConnectionState) 1);

			if (! Done)  // ... einmalig prüfen
				Worker.Join();

			return (Outcome);
		}

		#endregion
	}

	// -----------------------------------------------------------------
}
