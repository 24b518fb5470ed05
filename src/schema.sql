-- The database XSNbd in its plainest form: the reservations that Inicio loads, and the flight
-- reports (pireps) with their events that Fin shows. Times are Unix seconds, tiempo_vuelo minutes.
CREATE TABLE IF NOT EXISTS reservas (
    reservasID INT PRIMARY KEY,
    userID INT NOT NULL,
    origen VARCHAR(4) NOT NULL,
    destino VARCHAR(4) NOT NULL,
    altitud INT NOT NULL
);

CREATE TABLE IF NOT EXISTS pireps (
    reservasID INT NOT NULL,
    distancia_recorrida INT NOT NULL,
    takeoff INT NOT NULL,
    despegue INT NOT NULL,
    touchdown INT NOT NULL,
    aterrizaje INT NOT NULL,
    tiempo_vuelo INT NOT NULL,
    combustible INT NOT NULL,
    FOB INT NOT NULL,
    consumido INT NOT NULL,
    toma INT NOT NULL,
    valoracion INT NOT NULL,
    saldo INT NOT NULL
);

CREATE TABLE IF NOT EXISTS vuelo_eventos (
    reservasID INT NOT NULL,
    evento VARCHAR(100) NOT NULL,
    valor VARCHAR(100) NOT NULL
);
