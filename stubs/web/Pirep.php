<?php
// Stand-in for the airline's web server script Pirep.php: stores in pireps the flight report of
// reservasID with its landing rate (toma), fuel on board (FOB) and distance flown, the four times
// set to the moment it arrives and the other numbers 0.
$db = new PDO('mysql:host=127.0.0.1;dbname=XSNbd', 'ixdedex', 'ixdedex');
$ahora = time();
$consulta = $db->prepare('INSERT INTO pireps (reservasID, distancia_recorrida, takeoff, despegue, touchdown, aterrizaje, tiempo_vuelo, combustible, FOB, consumido, toma, valoracion, saldo) VALUES (?, ?, ?, ?, ?, ?, 0, 0, ?, 0, ?, 0, 0)');
$consulta->execute([$_GET['reservasID'], $_GET['distanciaRecorrida'], $ahora, $ahora, $ahora, $ahora, $_GET['FOB'], $_GET['toma']]);
