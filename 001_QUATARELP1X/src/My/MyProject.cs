/*
 * Exposes the My.Computer, My.Application, My.User, My.Forms and My.WebServices entry points as
 * static properties, each backed by a ThreadSafeObjectProvider. The provider keeps its value in a
 * thread-static field, so each thread that reads a property gets its own object. That object is
 * built with the parameterless constructor on first access and reused afterwards. MyWebServices is
 * an empty holder whose create and dispose helpers construct on null and reset to default.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.Devices;
using QUATAREL_P1X.My;
using static Microsoft.VisualBasic.CompilerServices.Conversions;

namespace QUATAREL_P1X.My
{
    [HideModuleName()]
    internal static partial class MyProject
    {
		/// <summary>
		/// Each access returns the calling thread's instance, so state set on it from another
		/// thread is not visible here.
		/// </summary>
		[System.ComponentModel.Design.HelpKeyword("My.Computer")]
		internal static My.MyComputer Computer
		{
			[System.Diagnostics.DebuggerHidden()]
			get { return m_ComputerObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.Application")]
		internal static My.MyApplication Application
		{
			[System.Diagnostics.DebuggerHidden()]
			get { return m_AppObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.User")]
		internal static Microsoft.VisualBasic.ApplicationServices.User User
		{
			[System.Diagnostics.DebuggerHidden()]
			get { return m_UserObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.Forms")]
		internal static MyForms Forms
		{
			[System.Diagnostics.DebuggerHidden()]
			get { return m_MyFormsObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.WebServices")]
		internal static MyWebServices WebServices
		{
			[System.Diagnostics.DebuggerHidden()]
			get { return m_MyWebServicesObjectProvider.GetInstance; }
		}

		private static readonly ThreadSafeObjectProvider<MyComputer> m_ComputerObjectProvider = new ThreadSafeObjectProvider<MyComputer>();

		[EditorBrowsable(EditorBrowsableState.Never)]
		[ComVisible(false)]
		internal sealed class ThreadSafeObjectProvider<T> where T : new()
        {
            /// <summary>
            /// Because this is a static field in a generic class, there is one slot per T per
            /// thread, not one per provider object; two providers of the same T on one thread would
            /// share it.
            /// </summary>
            [ThreadStatic()]
            private static T m_ThreadStaticValue;
            /// <summary>
            /// Takes no lock: thread safety comes only from each thread having its own slot, so one
            /// thread's instance is never handed to another.
            /// </summary>
            internal T GetInstance
            {
                [System.Diagnostics.DebuggerHidden()]
                get
                {
                    if (m_ThreadStaticValue is null)
                    {
                        m_ThreadStaticValue = new T();
                    }

                    return m_ThreadStaticValue;
                }
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            [DebuggerHidden()]
            public ThreadSafeObjectProvider()
            {
            }
        }

        private static readonly ThreadSafeObjectProvider<MyApplication> m_AppObjectProvider = new ThreadSafeObjectProvider<MyApplication>();

        private static readonly ThreadSafeObjectProvider<User> m_UserObjectProvider = new ThreadSafeObjectProvider<User>();

        private static ThreadSafeObjectProvider<MyForms> m_MyFormsObjectProvider = new ThreadSafeObjectProvider<MyForms>();

        private static readonly ThreadSafeObjectProvider<MyWebServices> m_MyWebServicesObjectProvider = new ThreadSafeObjectProvider<MyWebServices>();

		[MyGroupCollection("System.Web.Services.Protocols.SoapHttpClientProtocol", "Create__Instance__", "Dispose__Instance__", "")]
		[EditorBrowsable(EditorBrowsableState.Never)]
        internal sealed class MyWebServices
        {
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DebuggerHidden()]
            public override bool Equals(object o)
            {
                return base.Equals(RuntimeHelpers.GetObjectValue(o));
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            [DebuggerHidden()]
            public override int GetHashCode()
            {
                return base.GetHashCode();
            }

            [DebuggerHidden()]
            [EditorBrowsable(EditorBrowsableState.Never)]
            internal new Type GetType()
            {
                return typeof(MyWebServices);
            }

            [DebuggerHidden()]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public override string ToString()
            {
                return base.ToString();
            }

            [DebuggerHidden()]
            private static T Create__Instance__<T>(T instance) where T : new()
            {
                // Returns the given instance unchanged when present, otherwise a new one; nothing
                // is cached here, so the caller must store the result.
                if (instance is null)
                {
                    return new T();
                }

                return instance;
            }

            [DebuggerHidden()]
            private void Dispose__Instance__<T>(ref T instance)
            {
                // Only clears the caller's reference; nothing is disposed.
                instance = default;
            }

            [DebuggerHidden()]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public MyWebServices()
            {
            }
        }
    }
}
