Imports Microsoft.VisualBasic
Imports System.Web.Security
Imports Passwordstate

Partial Class upgrades_upgradenotification
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Typed access to the request's profile. DirectCast throws if the profile is not a
    ''' DefaultProfile.
    ''' </summary>
    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            ' The cast is made on each read from the current request's context; the value is not
            ' stored in a field of the page.
            Return DirectCast(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the application object. DirectCast throws if it is not the site's
    ''' global.asax class.
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            ' Like Profile, this reads Context.ApplicationInstance on every access, so the value
            ' belongs to the request being served.
            Return DirectCast(Me.Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property

    ''' <summary>
    ''' On a first request the steps run in a fixed order: page styling, the Start button reset,
    ''' maintenance mode off, the build number check, notification and file cleanup, choosing the
    ''' release notes, and then the Upgrade calls and the end of the session. If no exception is
    ''' thrown, the request ends in one of three ways: a redirect for a missing build number, a
    ''' redirect for an old build that has no notes, or rendering the chosen notes. An exception
    ''' from CInt is not caught here. File errors during cleanup are absorbed inside the cleanup
    ''' method and never reach this handler.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Cleanup, notes and session handling run only on the first request. On postbacks from the
        ' checkbox or the Start button, the shown notes and the button state come back from view
        ' state, so none of this is repeated.
        If Not Page.IsPostBack Then

            ' Adds the shared CSS to the page head. The leading newline keeps it on its own line
            ' in the rendered markup.
            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling()

            ' The Start button stays disabled until IAgreeCheckbox is ticked. The unchecked branch
            ' of IAgreeCheckbox_CheckedChanged restores exactly these three settings and must stay
            ' in step with them.
            StartButton.Enabled = False
            ' Clearing OnClientClick leaves the rendered disabled button with no client-side click
            ' script attached.
            StartButton.OnClientClick = Nothing
            ' The disabled look comes from this CSS class alone. Enabled=False is what actually
            ' stops the button from acting, while the class only changes how it is drawn.
            StartButton.CssClass = "stLink2_Disabled"

            ' This runs before OldBuildNo is checked, so even a direct visit with no build number
            ' leaves maintenance mode off.
            SystemSetting.DisableMaintenanceMode()

            ' The value is taken as text straight from the URL. It alone decides which
            ' notifications are removed, which cleanup runs and which release notes appear.
            Dim oldBuildNo As String = Request.QueryString("OldBuildNo")

            ' Request.QueryString returns Nothing for a missing key, and Nothing compares equal to
            ' "" in Visual Basic, so a missing OldBuildNo and an empty one both take this branch.
            If oldBuildNo = "" Then
                ' To catch instances were someone types in the URL directly to this page
                Upgrade.BuildUpdate_ApplyWebConfigChanges()
                ' A direct visit still applies the web.config changes and ends the session before
                ' returning to the home page.
                Session.Abandon()
                ' Redirect with a single argument ends the response, so the code after the outer
                ' If is never reached on this path. For a direct visit, EmptyDebugInfoTable and
                ' DeleteUpgradeLogFile do not run; only the web.config step and the session end
                ' do.
                Response.Redirect("/")
            Else

                ' OldBuildNo must be a whole-number string. CInt throws on text it cannot convert,
                ' and nothing in this method catches that.
                Dim OldBuildNoAsInt As Integer = CInt(oldBuildNo)

                ' Worked example: OldBuildNo 7999 keeps every "New Build" notification, while 8000
                ' or 8650 removes them. This runs before any file cleanup, so the notifications
                ' are gone even if the cleanup later stops on an error.
                If OldBuildNoAsInt >= 8000 Then
                    ' Removes every notification of type "New Build", but only when the old build
                    ' is 8000 or later.
                    Notification.DeleteAllNotificationsByType("New Build")
                End If

                ' This 8627 cut-off differs from the 8491 cut-off used for the notes. Example:
                ' OldBuildNo 8500 runs the full file cleanup, then falls into Case Else and
                ' redirects without showing any notes.
                If OldBuildNoAsInt < 8627 Then
                    ' Boundary example: OldBuildNo 8626 takes this branch and runs the whole list,
                    ' while 8627 takes the Else branch. For an old build that already lacks these
                    ' files, the full list costs only its existence checks.
                    RemoveOldFiles__PriorToBuild8627()
                Else
                    ' Old builds from 8627 on skip the long list and get only the per-build
                    ' cleanup. That cleanup is keyed on the build number held in session, not on
                    ' OldBuildNo.
                    RemoveOldFiles__SpecificBuild(CStr(Session("BuildNo")))
                End If


                ' Case Is clauses are tested top to bottom and the first match wins, so each case
                ' shows its own build's notes and every later build's. Example: OldBuildNo 8300
                ' fails every test until Case Is < 8411, which shows 8411, 8449, 8488 and 8491. A
                ' new build's notes need a new case above Case Else, and its control must be added
                ' to every earlier case.
                Select Case OldBuildNoAsInt
                    ' OldBuildNo below 7000 lands here and shows all fourteen note panels, the
                    ' largest set. That includes zero and negative values such as -1, which CInt
                    ' accepts without complaint.
                    Case Is < 7000
                        Build7000.Visible = True
                        Build7223.Visible = True
                        Build7243.Visible = True
                        Build7393.Visible = True
                        Build7580.Visible = True
                        Build7721.Visible = True
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 7000 to 7222 shows thirteen panels, everything except Build7000. Example:
                    ' OldBuildNo 7000 fails Is < 7000 and matches here, so an install already on
                    ' 7000 never sees the notes for its own build.
                    Case Is < 7223
                        Build7223.Visible = True
                        Build7243.Visible = True
                        Build7393.Visible = True
                        Build7580.Visible = True
                        Build7721.Visible = True
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 7223 to 7242 shows twelve panels, starting at Build7243.
                    Case Is < 7243
                        Build7243.Visible = True
                        Build7393.Visible = True
                        Build7580.Visible = True
                        Build7721.Visible = True
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 7243 to 7392 shows eleven panels, from Build7393 onward.
                    Case Is < 7393
                        Build7393.Visible = True
                        Build7580.Visible = True
                        Build7721.Visible = True
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 7393 to 7579 shows ten panels, from Build7580 onward.
                    Case Is < 7580
                        Build7580.Visible = True
                        Build7721.Visible = True
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 7580 to 7720 shows nine panels, Build7721 through Build8491.
                    Case Is < 7721
                        Build7721.Visible = True
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 7721 to 7999 shows eight panels, starting at Build8000. An install in this
                    ' range also keeps its "New Build" notifications, because the 8000 check above
                    ' fails for it.
                    Case Is < 8000
                        Build8000.Visible = True
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8000 to 8164 shows seven panels, from Build8165 on. From this case onward,
                    ' the "New Build" notifications have already been removed above.
                    Case Is < 8165
                        Build8165.Visible = True
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8165 to 8255 shows six panels, from Build8256 on.
                    Case Is < 8256
                        Build8256.Visible = True
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8256 to 8274 shows five panels, Build8275 through Build8491.
                    Case Is < 8275
                        Build8275.Visible = True
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8275 to 8410 shows four panels, Build8411 through Build8491.
                    Case Is < 8411
                        Build8411.Visible = True
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8411 to 8448 shows three panels: Build8449, Build8488 and Build8491.
                    Case Is < 8449
                        Build8449.Visible = True
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8449 to 8487 shows only the last two panels.
                    Case Is < 8488
                        Build8488.Visible = True
                        Build8491.Visible = True

                    ' 8488 to 8490 shows only Build8491. This is the last case that lets the page
                    ' render; OldBuildNo 8491 itself falls to Case Else.
                    Case Is < 8491
                        Build8491.Visible = True

                    ' An old build of 8491 or higher has no notes to show, so this branch runs the
                    ' same steps as the end of the method and sends the user straight to the home
                    ' page.
                    Case Else

                        ' These are the same three Upgrade calls, in the same order, as those
                        ' after End Select, so both exits of a real upgrade leave the same state
                        ' behind.
                        Upgrade.EmptyDebugInfoTable()
                        Upgrade.DeleteUpgradeLogFile()

                        ' The web.config step runs after the debug table and log file calls here,
                        ' just as at the end of the method. If one of the two sequences changes,
                        ' keep the other in step.
                        Upgrade.BuildUpdate_ApplyWebConfigChanges()

                        ' Because the session is abandoned before the redirect, the home page
                        ' request that follows does not see this session's items.
                        Session.Abandon()
                        ' Response.Redirect ends the request by default, so the steps after End
                        ' Select do not run a second time for this branch.
                        Response.Redirect("/")

                End Select

            End If

            ' Reached only when a release-note case matched, because every other path has already
            ' redirected.
            Upgrade.EmptyDebugInfoTable()
            ' These calls run only after the chosen note panels have been made visible, on the one
            ' path where this page actually renders.
            Upgrade.DeleteUpgradeLogFile()

            ' In all three places this method calls the web.config step, it comes last among the
            ' Upgrade calls. In the direct-visit branch it is the only one.
            Upgrade.BuildUpdate_ApplyWebConfigChanges()

            ' Abandon takes effect when this request ends, so the notes still render. The checkbox
            ' and Start postbacks then run under a fresh session.
            Session.Abandon()
        End If

    End Sub


    ''' <summary>
    ''' The button is enabled only once the agreement box is ticked. It ends the session again and
    ''' goes to the home page.
    ''' </summary>
    Protected Sub StartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartButton.Click
        ' This postback arrives after the first load has already abandoned its session. The
        ' handler abandons whichever session this request carries as well before leaving.
        Session.Abandon()

        ' Redirecting to the root ends the request here, so the page is not rendered again after
        ' the click.
        Response.Redirect("/")
    End Sub


    ''' <summary>
    ''' Runs on a postback when the agreement box changes, after view state has restored the
    ''' button's previous state.
    ''' </summary>
    Protected Sub IAgreeCheckbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IAgreeCheckbox.CheckedChanged

        ' Ticking the box is the only place the Start button gets enabled.
        If IAgreeCheckbox.Checked = True Then
            ' Enabled is the server-side switch. The disabled state set on the first load is
            ' carried in view state until this line changes it.
            StartButton.Enabled = True
            ' Sets the rendered onclick attribute to empty text through the Attributes collection,
            ' so the now active button carries no client script.
            StartButton.Attributes("OnClick") = ""
            ' Switches to the normal link style that goes with the enabled state, the counterpart
            ' of stLink2_Disabled.
            StartButton.CssClass = "stLink2"
        Else
            ' Mirrors the first-load state set in Page_Load, so unticking the box returns the
            ' button to how it started.
            StartButton.Enabled = False
            StartButton.OnClientClick = Nothing
            StartButton.CssClass = "stLink2_Disabled"
        End If

    End Sub

    ''' <summary>
    ''' Called from Page_Load for old builds from 8627 on. BuildNo arrives as text, converted by
    ''' CStr from the session value, not as a number.
    ''' </summary>
    Public Sub RemoveOldFiles__SpecificBuild(ByVal BuildNo As String)

        ' Maps ~ to the application's physical folder, the same way the longer cleanup method
        ' does.
        Dim acstrRootPath As String = Server.MapPath("~")

    End Sub

    ''' <summary>
    ''' Deletes files and folders left behind by builds older than 8627. Every entry checks that its
    ''' path exists first, so the method skips whatever is already gone.
    ''' </summary>
    Public Sub RemoveOldFiles__PriorToBuild8627()

        ' Any exception, such as a locked or read-only file, ends the cleanup at that entry. Later
        ' entries are not tried, and the page carries on loading as though the cleanup had
        ' finished. Anything that must be removed should not sit behind an entry that can fail.
        Try

            ' The physical folder of the application root. Each entry below appends a path
            ' relative to it.
            Dim acstrRootPath As String = Server.MapPath("~")

            ' File.Delete throws when the folder itself is missing, so each entry checks first.
            ' With the check, an install that never had the file moves straight on, and the whole
            ' list can run again on any older install.
            If System.IO.File.Exists(acstrRootPath & "error\dbroleupdaterequired.aspx") = True Then
                ' Only this page file is removed. The error folder itself stays, because no
                ' Directory.Delete is issued for it.
                System.IO.File.Delete(acstrRootPath & "error\dbroleupdaterequired.aspx")
            End If


            ' For a removed page, the page, its .compiled file and its App_Web_ assembly in bin
            ' are deleted together, so no precompiled copy of the page stays in bin. The part
            ' after .aspx must match the name in bin exactly; a different one simply matches
            ' nothing.
            If System.IO.File.Exists(acstrRootPath & "bin\dbroleupdaterequired.aspx.d741960f.compiled") = True Then
                ' This .compiled file and the assembly in the next entry belong to the page just
                ' removed. Each entry is checked on its own, so both are tried even when the page
                ' was already gone.
                System.IO.File.Delete(acstrRootPath & "bin\dbroleupdaterequired.aspx.d741960f.compiled")
            End If

            ' File.Exists returns False rather than throwing when the process cannot see the path.
            ' A file hidden by permissions is therefore passed over without any error.
            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_dbroleupdaterequired.aspx.d741960f.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_dbroleupdaterequired.aspx.d741960f.dll")
            End If


            ' The file inside passwords\browser is removed before the folder. If this delete
            ' throws, the folder delete below is never attempted.
            If System.IO.File.Exists(acstrRootPath & "passwords\browser\iframe.html") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\browser\iframe.html")
            End If

            ' Directory.Delete with True removes the folder and everything under it. The Exists
            ' check is needed because the call throws on a missing folder.
            If System.IO.Directory.Exists(acstrRootPath & "passwords\browser") = True Then
                ' Directory.Exists is False for a plain file of that name, so this entry removes
                ' only a real folder.
                System.IO.Directory.Delete(acstrRootPath & "passwords\browser", True)
            End If


            ' The script library files differ only in the number in their names. Each name is its
            ' own entry, so a cs_library variant that is not listed stays in App_JScript.
            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library.min.js")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-7000.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-7000.min.js")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-7223.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-7223.min.js")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-7610.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-7610.min.js")
            End If

            ' The plain and minified names are separate entries. This one removes
            ' cs_library-7623.js, and cs_library-7623.min.js has its own entry further down.
            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-7623.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-7623.js")
            End If


            ' Only viewpassword.aspx is removed from passwords\shared. The other pages in that
            ' folder stay unless they have their own entries below.
            If System.IO.File.Exists(acstrRootPath & "passwords\shared\viewpassword.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\viewpassword.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\viewpassword.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\viewpassword.aspx.408d15b8.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_viewpassword.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_viewpassword.aspx.408d15b8.dll")
            End If


            ' Stylesheets are removed by exact file name, so a stylesheet with a different number
            ' in its name is kept.
            If System.IO.File.Exists(acstrRootPath & "App_Themes\stylesheet-7223.css") = True Then
                System.IO.File.Delete(acstrRootPath & "App_Themes\stylesheet-7223.css")
            End If

            ' folder.png and folder_prop.png are separate entries, so the images folder keeps any
            ' other icon with a similar name.
            If System.IO.File.Exists(acstrRootPath & "images\folder.png") = True Then
                System.IO.File.Delete(acstrRootPath & "images\folder.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "images\folder_prop.png") = True Then
                System.IO.File.Delete(acstrRootPath & "images\folder_prop.png")
            End If


            ' This path points into the selfdestruct App_Themes folder, which is deleted as a
            ' whole near the end of the list. Because this entry runs first, the file is gone even
            ' if an error stops the run before that later delete.
            If System.IO.File.Exists(acstrRootPath & "selfdestruct/App_Themes/stylesheet-7223.css") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct/App_Themes/stylesheet-7223.css")
            End If


            ' The pages under passwords\hosts are removed one by one here, and the folder itself
            ' is deleted further down. The individual entries make sure each page is gone even if
            ' the run stops before the folder delete.
            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\pendingresets.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\pendingresets.aspx")
            End If

            ' Here the App_Web_ assembly is tried before the .compiled file. Order within a group
            ' only matters if a delete throws, in which case the rest of the group and of the list
            ' is skipped.
            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_pendingresets.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_pendingresets.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\pendingresets.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\pendingresets.aspx.3bf47617.compiled")
            End If


            ' bulkpermissions, permissions, reschedulefailedtask, resettasks, linkscript and
            ' editresource all sit in passwords\hosts and share one bin suffix, so the groups
            ' below follow a single pattern.
            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\bulkpermissions.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\bulkpermissions.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_bulkpermissions.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_bulkpermissions.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\bulkpermissions.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\bulkpermissions.aspx.3bf47617.compiled")
            End If

            ' This is the passwords\hosts permissions page. Bin files for permissions.aspx with
            ' other suffixes come much later, and each is matched by its own exact name.
            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\permissions.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\permissions.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_permissions.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_permissions.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\permissions.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\permissions.aspx.3bf47617.compiled")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\reschedulefailedtask.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\reschedulefailedtask.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_reschedulefailedtask.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_reschedulefailedtask.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\reschedulefailedtask.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\reschedulefailedtask.aspx.3bf47617.compiled")
            End If


            ' resettasks.aspx appears in two folders in this list: passwords\hosts here and
            ' passwords\shared below. Each has bin files with a different suffix, so both groups
            ' are needed to clear both pages.
            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\resettasks.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\resettasks.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_resettasks.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_resettasks.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\resettasks.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\resettasks.aspx.3bf47617.compiled")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\linkscript.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\linkscript.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_linkscript.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_linkscript.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\linkscript.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\linkscript.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\resettasks.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\resettasks.aspx.3bf47617.compiled")
            End If


            ' editresource is the last passwords\hosts page removed by name before the whole
            ' folder is deleted further down.
            If System.IO.File.Exists(acstrRootPath & "passwords\hosts\editresource.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\hosts\editresource.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_editresource.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_editresource.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\editresource.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\editresource.aspx.3bf47617.compiled")
            End If


            ' This is the passwords\shared resettasks page. Its bin entries use a different suffix
            ' from the passwords\hosts page above, so neither group removes the other's output.
            If System.IO.File.Exists(acstrRootPath & "passwords\shared\resettasks.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\resettasks.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_resettasks.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_resettasks.aspx.408d15b8.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\resettasks.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\resettasks.aspx.408d15b8.compiled")
            End If


            ' PowerShell scripts under setup\scripts are removed by name, and the folder and its
            ' other scripts stay.
            If System.IO.File.Exists(acstrRootPath & "setup\scripts\Get-Resources.ps1") = True Then
                System.IO.File.Delete(acstrRootPath & "setup\scripts\Get-Resources.ps1")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\shared\passwordresethistory.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\passwordresethistory.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_passwordresethistory.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_passwordresethistory.aspx.408d15b8.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\passwordresethistory.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\passwordresethistory.aspx.408d15b8.compiled")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\shared\existingadaccount.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\existingadaccount.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_existingadaccount.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_existingadaccount.aspx.408d15b8.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\existingadaccount.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\existingadaccount.aspx.408d15b8.compiled")
            End If


            ' This page is removed by name, and admin\hosts is then deleted whole right after its
            ' bin entries, taking anything else left in that folder with it.
            If System.IO.File.Exists(acstrRootPath & "admin\hosts\default.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "admin\hosts\default.aspx")
            End If

            ' default.aspx appears with several different suffixes in this list. This pair removes
            ' only the output that carries this suffix; the others are matched by their own
            ' entries.
            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_default.aspx.35a97a79.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_default.aspx.35a97a79.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\default.aspx.35a97a79.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\default.aspx.35a97a79.compiled")
            End If


            ' The folder is removed as a whole after its page. The bin entries above sit outside
            ' it and need their own deletes.
            If System.IO.Directory.Exists(acstrRootPath & "admin\hosts") = True Then
                System.IO.Directory.Delete(acstrRootPath & "admin\hosts", True)
            End If


            ' The nav images come in black and red pairs, and both names are listed so neither
            ' colour is left behind.
            If System.IO.File.Exists(acstrRootPath & "images\nav-hosts-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "images\nav-hosts-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "images\nav-hosts-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "images\nav-hosts-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "selfdestruct/App_Themes/stylesheet-7668.css") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct/App_Themes/stylesheet-7668.css")
            End If


            ' validatepasswordssync follows the page, then assembly, then .compiled order used by
            ' the pendingresets group.
            If System.IO.File.Exists(acstrRootPath & "passwords\shared\validatepasswordssync.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\validatepasswordssync.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_validatepasswordssync.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_validatepasswordssync.aspx.408d15b8.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\validatepasswordssync.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\validatepasswordssync.aspx.408d15b8.compiled")
            End If


            ' api\browser gets the same file-then-folder treatment as passwords\browser near the
            ' top of the list.
            If System.IO.File.Exists(acstrRootPath & "api\browser\iframe.html") = True Then
                System.IO.File.Delete(acstrRootPath & "api\browser\iframe.html")
            End If

            If System.IO.Directory.Exists(acstrRootPath & "api\browser") = True Then
                System.IO.Directory.Delete(acstrRootPath & "api\browser", True)
            End If


            ' Three reset scripts are removed from setup\scripts in a row. The Exists checks let
            ' each one be skipped on its own when it is already absent.
            If System.IO.File.Exists(acstrRootPath & "setup\scripts\Set-LinuxHostPassword-PublicKey.ps1") = True Then
                System.IO.File.Delete(acstrRootPath & "setup\scripts\Set-LinuxHostPassword-PublicKey.ps1")
            End If

            If System.IO.File.Exists(acstrRootPath & "setup\scripts\Set-CiscoHostPassword-Priv15.ps1") = True Then
                System.IO.File.Delete(acstrRootPath & "setup\scripts\Set-CiscoHostPassword-Priv15.ps1")
            End If

            If System.IO.File.Exists(acstrRootPath & "setup\scripts\Set-CiscoEnableSecret.ps1") = True Then
                System.IO.File.Delete(acstrRootPath & "setup\scripts\Set-CiscoEnableSecret.ps1")
            End If


            ' Only these exact numbered names are affected. The stylesheets and libraries in the
            ' same folders that carry other names are not touched.
            If System.IO.File.Exists(acstrRootPath & "App_Themes\stylesheet-7721.css") = True Then
                System.IO.File.Delete(acstrRootPath & "App_Themes\stylesheet-7721.css")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-7623.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-7623.min.js")
            End If


            ' Only this versioned folder is removed; any sibling folders under DataViz are left in
            ' place.
            If System.IO.Directory.Exists(acstrRootPath & "App_JScript\DataViz\2013.2.1021") = True Then
                System.IO.Directory.Delete(acstrRootPath & "App_JScript\DataViz\2013.2.1021", True)
            End If

            ' The same version folder name is removed from App_Themes as well as App_JScript, and
            ' each location needs its own entry.
            If System.IO.Directory.Exists(acstrRootPath & "App_Themes\DataViz\2013.2.1021") = True Then
                System.IO.Directory.Delete(acstrRootPath & "App_Themes\DataViz\2013.2.1021", True)
            End If


            ' The discovery pages are removed one by one. Unlike passwords\hosts, the
            ' passwords\discovery folder itself is never deleted in this method.
            If System.IO.File.Exists(acstrRootPath & "passwords\discovery\editlocaladminjob.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\discovery\editlocaladminjob.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\editlocaladminjob.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\editlocaladminjob.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_editlocaladminjob.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_editlocaladminjob.aspx.99928179.dll")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\discovery\addlocaladminjob.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\discovery\addlocaladminjob.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\addlocaladminjob.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\addlocaladminjob.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_addlocaladminjob.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_addlocaladminjob.aspx.99928179.dll")
            End If


            ' The whole admin\passwordresets folder is removed in one call, with no page inside it
            ' deleted by name first.
            If System.IO.Directory.Exists(acstrRootPath & "admin\passwordresets") = True Then
                System.IO.Directory.Delete(acstrRootPath & "admin\passwordresets", True)
            End If


            ' Only bin output for this default.aspx suffix is removed here; no page file is paired
            ' with it in this group.
            If System.IO.File.Exists(acstrRootPath & "bin\default.aspx.bc97f7a5.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\default.aspx.bc97f7a5.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_default.aspx.bc97f7a5.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_default.aspx.bc97f7a5.dll")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\discovery\addhostsjob.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\discovery\addhostsjob.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\addhostsjob.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\addhostsjob.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_addhostsjob.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_addhostsjob.aspx.99928179.dll")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\discovery\edithostsjob.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\discovery\edithostsjob.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\edithostsjob.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\edithostsjob.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_edithostsjob.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_edithostsjob.aspx.99928179.dll")
            End If


            ' Recursive delete of passwords\hosts. The bin output for pages that lived here is
            ' outside this folder and is cleared by its own entries.
            If System.IO.Directory.Exists(acstrRootPath & "passwords\hosts") = True Then
                System.IO.Directory.Delete(acstrRootPath & "passwords\hosts", True)
            End If


            ' These bin entries come in .compiled and App_Web_ pairs, with no page file listed
            ' beside them in this group.
            If System.IO.File.Exists(acstrRootPath & "bin\add.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\add.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_add.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_add.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\default.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\default.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_default.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_default.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\edit.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\edit.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_edit.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_edit.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\hostexistsalert.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\hostexistsalert.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_hostexistsalert.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_hostexistsalert.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\import.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\import.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_import.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_import.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\importfailures.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\importfailures.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_importfailures.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_importfailures.aspx.3bf47617.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\importsuccess.aspx.3bf47617.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\importsuccess.aspx.3bf47617.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_importsuccess.aspx.3bf47617.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_importsuccess.aspx.3bf47617.dll")
            End If


            ' scriptwarning is the last passwords\discovery page removed by name, using the same
            ' page-first order as the other discovery groups.
            If System.IO.File.Exists(acstrRootPath & "passwords\discovery\scriptwarning.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\discovery\scriptwarning.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\scriptwarning.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\scriptwarning.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_scriptwarning.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_scriptwarning.aspx.99928179.dll")
            End If


            ' passwords\scripts and passwords\validationscripts are removed whole, with no page
            ' inside them deleted by name first.
            If System.IO.Directory.Exists(acstrRootPath & "passwords\scripts") = True Then
                System.IO.Directory.Delete(acstrRootPath & "passwords\scripts", True)
            End If

            If System.IO.Directory.Exists(acstrRootPath & "passwords\validationscripts") = True Then
                System.IO.Directory.Delete(acstrRootPath & "passwords\validationscripts", True)
            End If


            ' Bin output for discoveryscripts, editscript and testscript is listed without a page
            ' file; only the bin copies are removed here.
            If System.IO.File.Exists(acstrRootPath & "bin\discoveryscripts.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\discoveryscripts.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_discoveryscripts.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_discoveryscripts.aspx.99928179.dll")
            End If


            If System.IO.File.Exists(acstrRootPath & "bin\editscript.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\editscript.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_editscript.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_editscript.aspx.99928179.dll")
            End If


            If System.IO.File.Exists(acstrRootPath & "bin\testscript.aspx.99928179.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\testscript.aspx.99928179.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_testscript.aspx.99928179.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_testscript.aspx.99928179.dll")
            End If


            ' add, default, edit, editscript, permissions, testscript and viewscript appear here
            ' with one suffix and again below with another. Each suffix is a separate set of
            ' files, and both sets are cleared.
            If System.IO.File.Exists(acstrRootPath & "bin\add.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\add.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_add.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_add.aspx.586ee86a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\default.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\default.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_default.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_default.aspx.586ee86a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\edit.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\edit.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_edit.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_edit.aspx.586ee86a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\editscript.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\editscript.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_editscript.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_editscript.aspx.586ee86a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\permissions.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\permissions.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_permissions.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_permissions.aspx.586ee86a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\testscript.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\testscript.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_testscript.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_testscript.aspx.586ee86a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\viewscript.aspx.586ee86a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\viewscript.aspx.586ee86a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_viewscript.aspx.586ee86a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_viewscript.aspx.586ee86a.dll")
            End If


            ' This is the second suffix set for the same page names. viewscript is not in this
            ' set, so only six pairs follow.
            If System.IO.File.Exists(acstrRootPath & "bin\add.aspx.f530c1ef.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\add.aspx.f530c1ef.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_add.aspx.f530c1ef.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_add.aspx.f530c1ef.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\default.aspx.f530c1ef.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\default.aspx.f530c1ef.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_default.aspx.f530c1ef.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_default.aspx.f530c1ef.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\edit.aspx.f530c1ef.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\edit.aspx.f530c1ef.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_edit.aspx.f530c1ef.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_edit.aspx.f530c1ef.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\editscript.aspx.f530c1ef.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\editscript.aspx.f530c1ef.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_editscript.aspx.f530c1ef.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_editscript.aspx.f530c1ef.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\permissions.aspx.f530c1ef.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\permissions.aspx.f530c1ef.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_permissions.aspx.f530c1ef.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_permissions.aspx.f530c1ef.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\testscript.aspx.f530c1ef.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\testscript.aspx.f530c1ef.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_testscript.aspx.f530c1ef.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_testscript.aspx.f530c1ef.dll")
            End If


            ' The preferences page and its two bin files are removed together, in the page-first
            ' order used near the top.
            If System.IO.File.Exists(acstrRootPath & "preferences\resetpassword.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "preferences\resetpassword.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\resetpassword.aspx.475a53d1.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\resetpassword.aspx.475a53d1.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_resetpassword.aspx.475a53d1.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_resetpassword.aspx.475a53d1.dll")
            End If


            ' handshakealert.aspx is removed by name here, and its folder passwords\handshake is
            ' deleted whole at the very end of the list.
            If System.IO.File.Exists(acstrRootPath & "passwords\handshake\handshakealert.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\handshake\handshakealert.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\handshakealert.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\handshakealert.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_handshakealert.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_handshakealert.aspx.c388574c.dll")
            End If


            If System.IO.File.Exists(acstrRootPath & "passwords\shared\notifypendingaccessrequests.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\notifypendingaccessrequests.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\notifypendingaccessrequests.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\notifypendingaccessrequests.aspx.408d15b8.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_notifypendingaccessrequests.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_notifypendingaccessrequests.aspx.408d15b8.dll")
            End If


            ' Design template files are deleted from both the main and the mobile images folders,
            ' and each path needs its own entry.
            If System.IO.File.Exists(acstrRootPath & "images\logos\TitleTemplate.psd") = True Then
                System.IO.File.Delete(acstrRootPath & "images\logos\TitleTemplate.psd")
            End If

            If System.IO.File.Exists(acstrRootPath & "images\logos\DialogTemplate.psd") = True Then
                System.IO.File.Delete(acstrRootPath & "images\logos\DialogTemplate.psd")
            End If

            If System.IO.File.Exists(acstrRootPath & "mobile\images\MobileLogoTemplate.psd") = True Then
                System.IO.File.Delete(acstrRootPath & "mobile\images\MobileLogoTemplate.psd")
            End If


            ' These nav image pairs follow the same black and red pattern as the hosts images
            ' above, with one entry per colour.
            If System.IO.File.Exists(acstrRootPath & "\images\nav-admin-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-admin-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-admin-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-admin-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-auditing-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-auditing-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-auditing-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-auditing-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-generator-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-generator-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-generator-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-generator-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-help-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-help-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-help-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-help-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-passwords-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-passwords-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-passwords-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-passwords-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-preferences-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-preferences-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-preferences-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-preferences-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-reports-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-reports-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-reports-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-reports-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-resets-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-resets-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-resets-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-resets-red.png")
            End If


            If System.IO.File.Exists(acstrRootPath & "\images\nav-tools-black.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-tools-black.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "\images\nav-tools-red.png") = True Then
                System.IO.File.Delete(acstrRootPath & "\images\nav-tools-red.png")
            End If


            ' remotesessionlauncher pages are removed by name, and the folder stays. The launcher
            ' programs and installer in it are listed separately further on.
            If System.IO.File.Exists(acstrRootPath & "remotesessionlauncher\manuallaunchwithcredentials.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "remotesessionlauncher\manuallaunchwithcredentials.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\manuallaunchwithcredentials.aspx.bc047e2b.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\manuallaunchwithcredentials.aspx.bc047e2b.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_manuallaunchwithcredentials.aspx.bc047e2b.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_manuallaunchwithcredentials.aspx.bc047e2b.dll")
            End If


            ' An executable is removed like any other file. If it is in use, File.Delete throws
            ' and the rest of the list is skipped.
            If System.IO.File.Exists(acstrRootPath & "remotesessionlauncher\passwordstatelauncher.exe") = True Then
                System.IO.File.Delete(acstrRootPath & "remotesessionlauncher\passwordstatelauncher.exe")
            End If


            ' This whole folder under bin is removed with everything inside it. It is the only
            ' folder deleted from bin in this list.
            If System.IO.Directory.Exists(acstrRootPath & "bin\Posh-SSH") = True Then
                System.IO.Directory.Delete(acstrRootPath & "bin\Posh-SSH", True)
            End If


            If System.IO.File.Exists(acstrRootPath & "setup\scripts\Set-ESXPassword.ps1") = True Then
                System.IO.File.Delete(acstrRootPath & "setup\scripts\Set-ESXPassword.ps1")
            End If

            If System.IO.File.Exists(acstrRootPath & "setup\scripts\Validate-ESXPassword.ps1") = True Then
                System.IO.File.Delete(acstrRootPath & "setup\scripts\Validate-ESXPassword.ps1")
            End If


            ' Only this instruction document is removed from remotesessionlauncher; other
            ' documents there stay.
            If System.IO.File.Exists(acstrRootPath & "remotesessionlauncher\Remote_Session_Launcher_Installation_Instructions.pdf") = True Then
                System.IO.File.Delete(acstrRootPath & "remotesessionlauncher\Remote_Session_Launcher_Installation_Instructions.pdf")
            End If


            ' Help topics are removed one file at a time, so the usermanual folder keeps every
            ' page not listed here.
            If System.IO.File.Exists(acstrRootPath & "help\usermanual\administration_menu.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\administration_menu.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\api_keys.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\api_keys.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\hosts_and_resource_discovery.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\hosts_and_resource_discovery.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\hosts_and_resources.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\hosts_and_resources.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\hosts_menu.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\hosts_menu.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\password_reset_scripts.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\password_reset_scripts.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\password_validation_scripts.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\password_validation_scripts.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\passwords_home_and_folders.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\passwords_home_and_folders.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\pending_password_resets.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\pending_password_resets.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\remote_session_launcher.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\remote_session_launcher.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\remote_session_launcher_with_t.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\remote_session_launcher_with_t.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\remote_session_launcher2.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\remote_session_launcher2.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\resetting_cisco_device_account.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\resetting_cisco_device_account.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\resource_discovery_scripts.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\resource_discovery_scripts.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\restoring_from_an_automatic_ba.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\restoring_from_an_automatic_ba.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\rolling_back_failed_password_r.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\rolling_back_failed_password_r.htm")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\validate_passwords_are_in_sync.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\validate_passwords_are_in_sync.htm")
            End If


            ' A single topic is removed from the security admin manual, and its other pages stay.
            If System.IO.File.Exists(acstrRootPath & "help\securityadminmanual\hosts__password_resets.htm") = True Then
                System.IO.File.Delete(acstrRootPath & "help\securityadminmanual\hosts__password_resets.htm")
            End If


            ' Here the bin files come first and the page last. If a bin delete throws, the page
            ' under admin\systemsettings stays in place.
            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_featurepermissions.aspx.f64bbc39.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_featurepermissions.aspx.f64bbc39.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\featurepermissions.aspx.f64bbc39.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\featurepermissions.aspx.f64bbc39.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "admin\systemsettings\featurepermissions.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "admin\systemsettings\featurepermissions.aspx")
            End If


            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_menuaccess.aspx.f64bbc39.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_menuaccess.aspx.f64bbc39.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\menuaccess.aspx.f64bbc39.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\menuaccess.aspx.f64bbc39.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "admin\systemsettings\menuaccess.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "admin\systemsettings\menuaccess.aspx")
            End If


            ' Both the plain and the minified copy with this number are removed; the earlier
            ' entries remove other numbered copies.
            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-8000.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-8000.js")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-8000.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-8000.min.js")
            End If


            If System.IO.File.Exists(acstrRootPath & "App_Themes\homepage-8000.css") = True Then
                System.IO.File.Delete(acstrRootPath & "App_Themes\homepage-8000.css")
            End If

            ' Removing this one login page by name leaves the rest of the login folder in place.
            If System.IO.File.Exists(acstrRootPath & "login\loginadfrominvalidaccount.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "login\loginadfrominvalidaccount.aspx")
            End If


            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_loginadfrominvalidaccount.aspx.a7963fb3.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_loginadfrominvalidaccount.aspx.a7963fb3.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\loginadfrominvalidaccount.aspx.a7963fb3.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\loginadfrominvalidaccount.aspx.a7963fb3.compiled")
            End If

            ' multiplecredentials and provideaccessreason share a bin suffix with
            ' manuallaunchwithcredentials above, and all three pages sit in remotesessionlauncher.
            If System.IO.File.Exists(acstrRootPath & "remotesessionlauncher\multiplecredentials.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "remotesessionlauncher\multiplecredentials.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_multiplecredentials.aspx.bc047e2b.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_multiplecredentials.aspx.bc047e2b.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\multiplecredentials.aspx.bc047e2b.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\multiplecredentials.aspx.bc047e2b.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "remotesessionlauncher\provideaccessreason.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "remotesessionlauncher\provideaccessreason.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_provideaccessreason.aspx.bc047e2b.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_provideaccessreason.aspx.bc047e2b.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\provideaccessreason.aspx.bc047e2b.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\provideaccessreason.aspx.bc047e2b.compiled")
            End If


            ' Each help manual has its own indexhome.html. Five folders are covered, with one
            ' entry each.
            If System.IO.File.Exists(acstrRootPath & "help\securityadminmanual\indexhome.html") = True Then
                System.IO.File.Delete(acstrRootPath & "help\securityadminmanual\indexhome.html")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\usermanual\indexhome.html") = True Then
                System.IO.File.Delete(acstrRootPath & "help\usermanual\indexhome.html")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\browserextensionmanual\indexhome.html") = True Then
                System.IO.File.Delete(acstrRootPath & "help\browserextensionmanual\indexhome.html")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\mobileclientmanual\indexhome.html") = True Then
                System.IO.File.Delete(acstrRootPath & "help\mobileclientmanual\indexhome.html")
            End If

            If System.IO.File.Exists(acstrRootPath & "help\remotesiteagent\indexhome.html") = True Then
                System.IO.File.Delete(acstrRootPath & "help\remotesiteagent\indexhome.html")
            End If


            ' Downloadable programs are removed from the help and site location folders by exact
            ' name.
            If System.IO.File.Exists(acstrRootPath & "help\passwordresetportal\PasswordstateResetPortal.exe") = True Then
                System.IO.File.Delete(acstrRootPath & "help\passwordresetportal\PasswordstateResetPortal.exe")
            End If


            If System.IO.File.Exists(acstrRootPath & "admin\sitelocations\PasswordstateAgent.exe") = True Then
                System.IO.File.Delete(acstrRootPath & "admin\sitelocations\PasswordstateAgent.exe")
            End If

            ' The installer package is removed separately from the launcher executable deleted
            ' earlier, and each has its own entry.
            If System.IO.File.Exists(acstrRootPath & "remotesessionlauncher\passwordstatelauncher.msi") = True Then
                System.IO.File.Delete(acstrRootPath & "remotesessionlauncher\passwordstatelauncher.msi")
            End If

            ' The same image is removed from both the main and the mobile LookupImages folders.
            If System.IO.File.Exists(acstrRootPath & "images\LookupImages\postgresql.gif") = True Then
                System.IO.File.Delete(acstrRootPath & "images\LookupImages\postgresql.gif")
            End If

            If System.IO.File.Exists(acstrRootPath & "mobile\images\LookupImages\postgresql.gif") = True Then
                System.IO.File.Delete(acstrRootPath & "mobile\images\LookupImages\postgresql.gif")
            End If


            ' Only the named Kendo version folders are removed; other version folders beside them
            ' are kept.
            If System.IO.Directory.Exists(acstrRootPath & "mobile\Content\Kendo\2016.3.1118") = True Then
                System.IO.Directory.Delete(acstrRootPath & "mobile\Content\Kendo\2016.3.1118", True)
            End If

            If System.IO.Directory.Exists(acstrRootPath & "mobile\Scripts\Kendo\2016.3.1118") = True Then
                System.IO.Directory.Delete(acstrRootPath & "mobile\Scripts\Kendo\2016.3.1118", True)
            End If


            If System.IO.File.Exists(acstrRootPath & "images\sqldbconnection.png") = True Then
                System.IO.File.Delete(acstrRootPath & "images\sqldbconnection.png")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-8136.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-8136.min.js")
            End If


            ' The two popup pages sit at the application root, and their four bin files below
            ' share one suffix.
            If System.IO.File.Exists(acstrRootPath & "\loggedoutpopup.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "\loggedoutpopup.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "\loggedoutpopuprs.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "\loggedoutpopuprs.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\loggedoutpopup.aspx.cdcab7d2.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\loggedoutpopup.aspx.cdcab7d2.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\loggedoutpopuprs.aspx.cdcab7d2.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\loggedoutpopuprs.aspx.cdcab7d2.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_loggedoutpopup.aspx.cdcab7d2.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_loggedoutpopup.aspx.cdcab7d2.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_loggedoutpopuprs.aspx.cdcab7d2.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_loggedoutpopuprs.aspx.cdcab7d2.dll")
            End If


            ' Only the listed jQuery copies are removed. Any other jQuery file in App_JScript is
            ' left in place.
            If System.IO.File.Exists(acstrRootPath & "App_JScript\jquery-1.9.1.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\jquery-1.9.1.min.js")
            End If

            If System.IO.File.Exists(acstrRootPath & "App_JScript\jquery-3.1.1.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\jquery-3.1.1.min.js")
            End If


            ' selfdestructcreate pages are removed by name, and the folder is not deleted in this
            ' method.
            If System.IO.File.Exists(acstrRootPath & "selfdestructcreate\createmessage.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestructcreate\createmessage.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestructcreate\sendemail.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestructcreate\sendemail.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\createmessage.aspx.4cd5b8c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\createmessage.aspx.4cd5b8c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_createmessage.aspx.4cd5b8c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_createmessage.aspx.4cd5b8c.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\sendemail.aspx.4cd5b8c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\sendemail.aspx.4cd5b8c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_sendemail.aspx.4cd5b8c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_sendemail.aspx.4cd5b8c.dll")
            End If


            ' selfdestruct has its own bin folder, so its compiled output and libraries are listed
            ' separately from the root bin entries.
            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\AngleSharp.dll") = True Then
                ' Third-party libraries in selfdestruct\bin are removed by name, alongside that
                ' folder's compiled pages.
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\AngleSharp.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\App_Web_customerror.aspx.cdcab7d2.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\App_Web_customerror.aspx.cdcab7d2.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\App_Web_default.aspx.cdcab7d2.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\App_Web_default.aspx.cdcab7d2.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\App_Web_sslerror.aspx.cdcab7d2.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\App_Web_sslerror.aspx.cdcab7d2.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\App_Web_tlserror.aspx.cdcab7d2.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\App_Web_tlserror.aspx.cdcab7d2.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\customerror.aspx.cdcab7d2.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\customerror.aspx.cdcab7d2.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\default.aspx.cdcab7d2.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\default.aspx.cdcab7d2.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\HtmlSanitizer.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\HtmlSanitizer.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\sslerror.aspx.cdcab7d2.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\sslerror.aspx.cdcab7d2.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\bin\tlserror.aspx.cdcab7d2.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\bin\tlserror.aspx.cdcab7d2.compiled")
            End If

            ' The selfdestruct pages go after their bin output here, the reverse of the early
            ' groups.
            If System.IO.File.Exists(acstrRootPath & "selfdestruct\customerror.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\customerror.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\default.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\default.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\sslerror.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\sslerror.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "selfdestruct\tlserror.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "selfdestruct\tlserror.aspx")
            End If

            ' The images and App_Themes folders under selfdestruct are removed whole. The
            ' stylesheet entries near the top of the list point into the latter.
            If System.IO.Directory.Exists(acstrRootPath & "selfdestruct\images") = True Then
                System.IO.Directory.Delete(acstrRootPath & "selfdestruct\images", True)
            End If

            If System.IO.Directory.Exists(acstrRootPath & "selfdestruct\App_Themes") = True Then
                System.IO.Directory.Delete(acstrRootPath & "selfdestruct\App_Themes", True)
            End If

            If System.IO.Directory.Exists(acstrRootPath & "selfdestruct\images") = True Then
                System.IO.Directory.Delete(acstrRootPath & "selfdestruct\images", True)
            End If


            If System.IO.File.Exists(acstrRootPath & "App_JScript\jquery-3.3.1.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\jquery-3.3.1.min.js")
            End If

            ' closetab is removed from hosts at the root, a different folder from the
            ' passwords\hosts folder deleted above, and its bin files go first.
            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_closetab.aspx.a65bc20a.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_closetab.aspx.a65bc20a.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\closetab.aspx.a65bc20a.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\closetab.aspx.a65bc20a.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "hosts\closetab.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "hosts\closetab.aspx")
            End If


            ' A single script file and a gateway executable are removed by name, and their folders
            ' stay.
            If System.IO.File.Exists(acstrRootPath & "App_JScript\pwned.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\pwned.js")
            End If

            If System.IO.File.Exists(acstrRootPath & "hosts\gateway\SparkGatewayw.exe") = True Then
                System.IO.File.Delete(acstrRootPath & "hosts\gateway\SparkGatewayw.exe")
            End If


            ' This group lists only bin output: approved, declined, default, handshakedeleted,
            ' inlinestatus and timerexpired, all with the suffix used by handshakealert. It runs
            ' before the passwords\handshake folder delete at the end.
            If System.IO.File.Exists(acstrRootPath & "bin\approved.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\approved.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_approved.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_approved.aspx.c388574c.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\declined.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\declined.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_declined.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_declined.aspx.c388574c.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\default.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\default.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_default.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_default.aspx.c388574c.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\handshakedeleted.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\handshakedeleted.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_handshakedeleted.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_handshakedeleted.aspx.c388574c.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\inlinestatus.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\inlinestatus.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_inlinestatus.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_inlinestatus.aspx.c388574c.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\timerexpired.aspx.c388574c.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\timerexpired.aspx.c388574c.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_timerexpired.aspx.c388574c.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_timerexpired.aspx.c388574c.dll")
            End If

            ' requestaccess and requestpasswords are grouped by kind rather than by page: both
            ' pages first, then both App_Web_ assemblies, then both .compiled files.
            If System.IO.File.Exists(acstrRootPath & "passwords\shared\requestaccess.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\requestaccess.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "passwords\shared\requestpasswords.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\requestpasswords.aspx")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_requestaccess.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_requestaccess.aspx.408d15b8.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_requestpasswords.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_requestpasswords.aspx.408d15b8.dll")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\requestaccess.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\requestaccess.aspx.408d15b8.compiled")
            End If

            If System.IO.File.Exists(acstrRootPath & "bin\requestpasswords.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\requestpasswords.aspx.408d15b8.compiled")
            End If


            ' accessrequestprep uses the page, then assembly, then .compiled order.
            If System.IO.File.Exists(acstrRootPath & "passwords\shared\accessrequestprep.aspx") = True Then
                System.IO.File.Delete(acstrRootPath & "passwords\shared\accessrequestprep.aspx")
            End If
            If System.IO.File.Exists(acstrRootPath & "bin\App_Web_accessrequestprep.aspx.408d15b8.dll") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\App_Web_accessrequestprep.aspx.408d15b8.dll")
            End If
            If System.IO.File.Exists(acstrRootPath & "bin\accessrequestprep.aspx.408d15b8.compiled") = True Then
                System.IO.File.Delete(acstrRootPath & "bin\accessrequestprep.aspx.408d15b8.compiled")
            End If


            ' This is the last numbered library copy removed in the list.
            If System.IO.File.Exists(acstrRootPath & "App_JScript\cs_library-8397.min.js") = True Then
                System.IO.File.Delete(acstrRootPath & "App_JScript\cs_library-8397.min.js")
            End If


            ' passwords\handshake is removed as a whole. The compiled output of its pages in bin
            ' is cleared by the entries above.
            If System.IO.Directory.Exists(acstrRootPath & "passwords\handshake") = True Then
                System.IO.Directory.Delete(acstrRootPath & "passwords\handshake", True)
            End If

        Catch ex As Exception

        End Try


    End Sub

End Class
