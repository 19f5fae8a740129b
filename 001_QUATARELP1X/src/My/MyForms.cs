/*
 * Provides lazily created default form instances in the style of Visual Basic's My.Forms. Reading
 * Form1 builds a new form through Create__Instance__ when none exists or the previous one was
 * disposed. A thread-static table of types under construction turns recursive creation of the same
 * form into an InvalidOperationException. Setting the property to null disposes the current form
 * so that the next read creates a fresh one, and any other value is rejected.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Diagnostics;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.Devices;
using QUATAREL_P1X.My;
using static Microsoft.VisualBasic.CompilerServices.Conversions;

namespace QUATAREL_P1X.My
{
	internal static partial class MyProject
	{
		[MyGroupCollection("System.Windows.Forms.Form", "Create__Instance__", "Dispose__Instance__", "My.MyProject.Forms")]
		[EditorBrowsable(EditorBrowsableState.Never)]
        internal sealed class MyForms
		{
            public Form1 m_Form1;

            /// <summary>
            /// Tracks the form types whose constructor is running on this thread. The table is
            /// created on first use, and each entry is removed in the finally block below.
            /// </summary>
            [ThreadStatic()]
            private static Hashtable m_FormBeingCreated;

            [DebuggerNonUserCode()]
            public Form1 Form1
            {
                get
                {
                    m_Form1 = Create__Instance__(m_Form1);
                    return m_Form1;
                }
                set
                {
                    // Assigning the current instance, including null when no form exists, does
                    // nothing, so clearing an empty property never reaches Dispose__Instance__
                    // with a null reference.
                    if (ReferenceEquals(value, m_Form1))
                    {
                        return;
                    }

                    if (value is object)
                    {
                        throw new ArgumentException("Property can only be set to Nothing");
                    }

                    Dispose__Instance__(ref m_Form1);
                }
            }

            [DebuggerHidden()]
            private static T Create__Instance__<T>(T Instance) where T : Form, new()
            {
                bool SetProjectError(Exception exception)
                {
                    ProjectData.SetProjectError(exception);
                    return true;
                }

                if (Instance is null || Instance.IsDisposed)
                {
                    // If a form's constructor itself reads the same property, its type is still in
                    // the table and this throws instead of recursing without end.
                    if (m_FormBeingCreated is object)
                    {
                        if (m_FormBeingCreated.ContainsKey(typeof(T)))
                        {
                            throw new InvalidOperationException(Utils.GetResourceString("WinForms_RecursiveFormCreate"));
                        }
                    }
                    else
                    {
                        m_FormBeingCreated = new Hashtable();
                    }

                    m_FormBeingCreated.Add(typeof(T), null);
                    try
                    {
                        return new T();
                    }
                    catch (TargetInvocationException ex) when (SetProjectError(ex) && ex.InnerException != null)
                    {
                        string SeeInnerException = Utils.GetResourceString("WinForms_SeeInnerException", ex.InnerException.Message);
                        throw new InvalidOperationException(SeeInnerException, ex.InnerException);
                    }
                    finally
                    {
                        // Removing the type even on failure lets a later read try creation again.
                        m_FormBeingCreated.Remove(typeof(T));
                    }
                }

                return Instance;
            }

            [DebuggerHidden()]
            private void Dispose__Instance__<T>(ref T instance) where T : Form
            {
                instance.Dispose();
                instance = null;
            }

            [DebuggerHidden()]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public MyForms()
            {
                m_Form1 = null;
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            public override bool Equals(object o)
            {
                return base.Equals(RuntimeHelpers.GetObjectValue(o));
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            public override int GetHashCode()
            {
                return base.GetHashCode();
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            internal new Type GetType()
            {
                return typeof(MyForms);
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            public override string ToString()
            {
                return base.ToString();
            }
        }
    }
}
